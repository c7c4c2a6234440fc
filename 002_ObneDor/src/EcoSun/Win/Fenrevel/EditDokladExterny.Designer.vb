Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDokladExterny
    Inherits EditDoklad

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDokladExterny))
        CType(BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        Me.BarManagerEdit.MaxItemId = 19
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        Me.UcStyriEditTlacitka1.MinimumSize = New System.Drawing.Size(448, 54)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'EditDokladExterny
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "EditDokladExterny"
        CType(BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents pBTextEditCisloFA As Fw.Win.bTextEdit
    Public WithEvents pBTextEditCisloDL As Fw.Win.bTextEdit
    Public WithEvents pBCheckEditDL As Fw.Win.bCheckEdit
    Public WithEvents pBCheckEditFA As Fw.Win.bCheckEdit
    Public WithEvents pCalcEditCelkovaHmotnost As Fw.Win.bCalcEdit
    Public WithEvents pCalcEditCelkovyObjem As Fw.Win.bCalcEdit
    Public WithEvents pBCheckEditZadatVelicinyManualne As Fw.Win.bCheckEdit
    Public WithEvents pBCalcEditPlocha As Fw.Win.bCalcEdit
    Public WithEvents pCalcEditTrvanieVykladky As Fw.Win.bCalcEdit
    Public WithEvents pBDateEditDatumKurzu As Fw.Win.bDateEdit
    Public WithEvents pBDateEditDatumKurzuDPH As Fw.Win.bDateEdit
    Public WithEvents pBCheckEditDph68D As Fw.Win.bCheckEdit
    Public WithEvents pBCheckEditCM As Fw.Win.bCheckEdit
    Public WithEvents pBCheckEditDobropis As Fw.Win.bCheckEdit
    Public WithEvents pbCheckEditDLOBJ As Fw.Win.bCheckEdit
    Public WithEvents pbCheckEditFAPF As Fw.Win.bCheckEdit
    Public WithEvents pBLookUpEditXpcMena As Fw.Win.bLookUpEditXpc
    Public WithEvents pBTextEditZaklad As Fw.Win.bCalcEditBold
    Public WithEvents pBTextEditCMZaklad As Fw.Win.bCalcEditBold
    Public WithEvents pBTextEditCelkom As Fw.Win.bCalcEditBold
    Public WithEvents pBTextEditCMCelkom As Fw.Win.bCalcEditBold
    Public WithEvents pBLookUpEditICDPH As ObneDor.EcoSun.Win.bLookUpEditICDPH
    Public WithEvents pBTextEditVlICDPH As Fw.Win.bTextEdit
    Public WithEvents pBTextEditKS As Fw.Win.bTextEdit
    Public WithEvents pBTextEditCOP As Fw.Win.bTextEdit
    Public WithEvents pbButtonEditKurz As bButtonEditKurz
    Public WithEvents pbButtonEditKurzDPH As bButtonEditKurz
    Public WithEvents pLayoutControlItemKurz As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents pBCheckEditGenerovatKorekcnePolozkyPreDPH As Fw.Win.bCheckEdit
    Public WithEvents pLayGenerovatKorekcnePolozkyPreDPH As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents pLayoutControlItemZadavatVMene As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents pBDateEditDatumSplatnosti As Fw.Win.bDateEdit
    Public WithEvents pbCheckButtonZadavatVMene As Fw.Win.bCheckButton
    Public WithEvents pLayoutCMZaklad As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents pLayoutCMCelkom As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents pLayoutUcetFA As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents puPanelDphZlavy As uPanelDphZlavy
    Public WithEvents puPanelZlavy As uPanelZlavy
    Public WithEvents puPanelVycislenieDPH As uPanelVycislenieDPH
    Public WithEvents puPanelZlavyCelkomP As uPanelZlavyCelkomP
    Public WithEvents oMenaKurzHelper As MenaKurzHelper
    Public WithEvents pBDateEditDatumVykaz As Fw.Win.bDateEdit
    Public WithEvents pBDateEditDatumKV As Fw.Win.bDateEdit
    Public WithEvents pBCalcEditPercentoSkonta As Fw.Win.bCalcEdit
    Public WithEvents pBCalcEditSkonto As Fw.Win.bCalcEdit
    Public WithEvents pBCalcEditPriUhradeXDni As Fw.Win.bCalcEdit
    Public WithEvents pBImageComboBoxEditSkontoDatum As Fw.Win.bImageComboBoxEdit
    Public WithEvents pbCheckEditPriznak1 As Fw.Win.bCheckEdit
    Public WithEvents pbCheckEditPriznak2 As Fw.Win.bCheckEdit
    Public WithEvents pLayEFakturaPovinnostOdoslat As Fw.Win.bLayoutControlItem
    Public WithEvents pBImageComboBoxEditEFakturaPovinnostOdoslat As Fw.Win.bImageComboBoxEdit

End Class
End Namespace
