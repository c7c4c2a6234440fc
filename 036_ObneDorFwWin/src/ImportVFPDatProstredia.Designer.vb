<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportVFPDatProstredia
    Inherits bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportVFPDatProstredia))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.BLabelSHOP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLabelPU = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLabelJU = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLabelPAM = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLabelFenrevel = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditNazDP = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButton4 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton3 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonVytProst = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditICO = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEdit1 = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.BGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BButtonEditAdresarEcoSunVFPData = New DevExpress.XtraEditors.ButtonEdit()
        Me.BTextEditICDPH = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMesto = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditUlica = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPSC = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditVybDP = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BTextEditCesta = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazFirma = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKodFirma = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonUkDP = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton5 = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.BLabelSHOP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLabelPU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLabelJU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLabelPAM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLabelFenrevel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazDP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditICO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditAdresarEcoSunVFPData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditICDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUlica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditVybDP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCesta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazFirma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKodFirma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.BLabelSHOP)
        Me.LayoutControl1.Controls.Add(Me.BLabelPU)
        Me.LayoutControl1.Controls.Add(Me.BLabelJU)
        Me.LayoutControl1.Controls.Add(Me.BLabelPAM)
        Me.LayoutControl1.Controls.Add(Me.BLabelFenrevel)
        Me.LayoutControl1.Controls.Add(Me.BTextEditNazDP)
        Me.LayoutControl1.Controls.Add(Me.BSimpleButton4)
        Me.LayoutControl1.Controls.Add(Me.BSimpleButton3)
        Me.LayoutControl1.Controls.Add(Me.BSimpleButtonVytProst)
        Me.LayoutControl1.Controls.Add(Me.BTextEditICO)
        Me.LayoutControl1.Controls.Add(Me.BGridLookUpEdit1)
        Me.LayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.LayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.LayoutControl1.Controls.Add(Me.BButtonEditAdresarEcoSunVFPData)
        Me.LayoutControl1.Controls.Add(Me.BTextEditICDPH)
        Me.LayoutControl1.Controls.Add(Me.BTextEditMesto)
        Me.LayoutControl1.Controls.Add(Me.BTextEditUlica)
        Me.LayoutControl1.Controls.Add(Me.BTextEditPSC)
        Me.LayoutControl1.Controls.Add(Me.BLookUpEditVybDP)
        Me.LayoutControl1.Controls.Add(Me.BTextEditCesta)
        Me.LayoutControl1.Controls.Add(Me.BTextEditNazFirma)
        Me.LayoutControl1.Controls.Add(Me.BTextEditKodFirma)
        Me.LayoutControl1.Controls.Add(Me.BSimpleButtonUkDP)
        Me.LayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.LayoutControl1.Controls.Add(Me.BSimpleButton5)
        resources.ApplyResources(Me.LayoutControl1, "LayoutControl1")
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(284, 546, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLabelSHOP
        '
        Me.BLabelSHOP.EnterIndex = 0
        Me.BLabelSHOP.EnterStop = False
        Me.BLabelSHOP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLabelSHOP, "BLabelSHOP")
        Me.BLabelSHOP.Name = "BLabelSHOP"
        Me.BLabelSHOP.Properties.Appearance.Options.UseFont = True
        Me.BLabelSHOP.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BLabelSHOP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLabelSHOP.Properties.Caption = resources.GetString("BLabelSHOP.Properties.Caption")
        Me.BLabelSHOP.Properties.ReadOnly = True
        Me.BLabelSHOP.StyleController = Me.LayoutControl1
        '
        'BLabelPU
        '
        Me.BLabelPU.EnterIndex = 0
        Me.BLabelPU.EnterStop = False
        Me.BLabelPU.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLabelPU, "BLabelPU")
        Me.BLabelPU.Name = "BLabelPU"
        Me.BLabelPU.Properties.Appearance.Options.UseFont = True
        Me.BLabelPU.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BLabelPU.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLabelPU.Properties.Caption = resources.GetString("BLabelPU.Properties.Caption")
        Me.BLabelPU.Properties.ReadOnly = True
        Me.BLabelPU.StyleController = Me.LayoutControl1
        '
        'BLabelJU
        '
        Me.BLabelJU.EnterIndex = 0
        Me.BLabelJU.EnterStop = False
        Me.BLabelJU.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLabelJU, "BLabelJU")
        Me.BLabelJU.Name = "BLabelJU"
        Me.BLabelJU.Properties.Appearance.Options.UseFont = True
        Me.BLabelJU.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BLabelJU.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLabelJU.Properties.Caption = resources.GetString("BLabelJU.Properties.Caption")
        Me.BLabelJU.Properties.ReadOnly = True
        Me.BLabelJU.StyleController = Me.LayoutControl1
        '
        'BLabelPAM
        '
        Me.BLabelPAM.EnterIndex = 0
        Me.BLabelPAM.EnterStop = False
        Me.BLabelPAM.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLabelPAM, "BLabelPAM")
        Me.BLabelPAM.Name = "BLabelPAM"
        Me.BLabelPAM.Properties.Appearance.Options.UseFont = True
        Me.BLabelPAM.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BLabelPAM.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLabelPAM.Properties.Caption = resources.GetString("BLabelPAM.Properties.Caption")
        Me.BLabelPAM.Properties.ReadOnly = True
        Me.BLabelPAM.StyleController = Me.LayoutControl1
        '
        'BLabelFenrevel
        '
        Me.BLabelFenrevel.EnterIndex = 0
        Me.BLabelFenrevel.EnterStop = False
        Me.BLabelFenrevel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLabelFenrevel, "BLabelFenrevel")
        Me.BLabelFenrevel.Name = "BLabelFenrevel"
        Me.BLabelFenrevel.Properties.Appearance.Options.UseFont = True
        Me.BLabelFenrevel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BLabelFenrevel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLabelFenrevel.Properties.Caption = resources.GetString("BLabelFenrevel.Properties.Caption")
        Me.BLabelFenrevel.Properties.ReadOnly = True
        Me.BLabelFenrevel.StyleController = Me.LayoutControl1
        '
        'BTextEditNazDP
        '
        Me.BTextEditNazDP.EnterIndex = 0
        Me.BTextEditNazDP.EnterStop = False
        Me.BTextEditNazDP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazDP, "BTextEditNazDP")
        Me.BTextEditNazDP.Name = "BTextEditNazDP"
        Me.BTextEditNazDP.NoUpAndDown = True
        Me.BTextEditNazDP.Properties.ReadOnly = True
        Me.BTextEditNazDP.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazDP.StyleController = Me.LayoutControl1
        Me.BTextEditNazDP.TabStop = False
        '
        'BSimpleButton4
        '
        Me.BSimpleButton4.EnterIndex = 0
        Me.BSimpleButton4.EnterMoveNextControl = False
        Me.BSimpleButton4.EnterStop = False
        Me.BSimpleButton4.ImageOptions.Image = My.Resources.Resources.MenuBar_Open
        Me.BSimpleButton4.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BSimpleButton4, "BSimpleButton4")
        Me.BSimpleButton4.Name = "BSimpleButton4"
        Me.BSimpleButton4.PaintDisabledAsEnabled = False
        Me.BSimpleButton4.StyleController = Me.LayoutControl1
        '
        'BSimpleButton3
        '
        Me.BSimpleButton3.EnterIndex = 0
        Me.BSimpleButton3.EnterMoveNextControl = False
        Me.BSimpleButton3.EnterStop = False
        Me.BSimpleButton3.ImageOptions.Image = My.Resources.Resources.Action_Close
        resources.ApplyResources(Me.BSimpleButton3, "BSimpleButton3")
        Me.BSimpleButton3.Name = "BSimpleButton3"
        Me.BSimpleButton3.PaintDisabledAsEnabled = False
        Me.BSimpleButton3.StyleController = Me.LayoutControl1
        '
        'BSimpleButtonVytProst
        '
        Me.BSimpleButtonVytProst.Appearance.Font = CType(resources.GetObject("BSimpleButtonVytProst.Appearance.Font"), System.Drawing.Font)
        Me.BSimpleButtonVytProst.Appearance.Options.UseFont = True
        Me.BSimpleButtonVytProst.EnterIndex = 0
        Me.BSimpleButtonVytProst.EnterMoveNextControl = False
        Me.BSimpleButtonVytProst.EnterStop = False
        Me.BSimpleButtonVytProst.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonVytProst.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonVytProst.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BSimpleButtonVytProst.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        resources.ApplyResources(Me.BSimpleButtonVytProst, "BSimpleButtonVytProst")
        Me.BSimpleButtonVytProst.Name = "BSimpleButtonVytProst"
        Me.BSimpleButtonVytProst.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVytProst.StyleController = Me.LayoutControl1
        '
        'BTextEditICO
        '
        Me.BTextEditICO.EnterIndex = 0
        Me.BTextEditICO.EnterStop = False
        Me.BTextEditICO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditICO, "BTextEditICO")
        Me.BTextEditICO.Name = "BTextEditICO"
        Me.BTextEditICO.NoUpAndDown = True
        Me.BTextEditICO.Properties.ReadOnly = True
        Me.BTextEditICO.ReadOnlyKeepNormalColors = True
        Me.BTextEditICO.StyleController = Me.LayoutControl1
        Me.BTextEditICO.TabStop = False
        '
        'BGridLookUpEdit1
        '
        resources.ApplyResources(Me.BGridLookUpEdit1, "BGridLookUpEdit1")
        Me.BGridLookUpEdit1.EditValueObject = Nothing
        Me.BGridLookUpEdit1.EnterIndex = 0
        Me.BGridLookUpEdit1.EnterStop = False
        Me.BGridLookUpEdit1.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEdit1.Name = "BGridLookUpEdit1"
        Me.BGridLookUpEdit1.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEdit1.NoUpAndDown = False
        Me.BGridLookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEdit1.Properties.PopupView = Me.BGridLookUpEdit1View
        Me.BGridLookUpEdit1.StyleController = Me.LayoutControl1
        Me.BGridLookUpEdit1.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEdit1View
        '
        Me.BGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEdit1View.Name = "BGridLookUpEdit1View"
        Me.BGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.ReadOnly = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.LayoutControl1
        Me.BTextEditNazov.TabStop = False
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.ImageOptions.Image = CType(resources.GetObject("BSimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.LayoutControl1
        '
        'BButtonEditAdresarEcoSunVFPData
        '
        resources.ApplyResources(Me.BButtonEditAdresarEcoSunVFPData, "BButtonEditAdresarEcoSunVFPData")
        Me.BButtonEditAdresarEcoSunVFPData.Name = "BButtonEditAdresarEcoSunVFPData"
        Me.BButtonEditAdresarEcoSunVFPData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditAdresarEcoSunVFPData.Properties.ReadOnly = True
        Me.BButtonEditAdresarEcoSunVFPData.StyleController = Me.LayoutControl1
        '
        'BTextEditICDPH
        '
        Me.BTextEditICDPH.EnterIndex = 0
        Me.BTextEditICDPH.EnterStop = False
        Me.BTextEditICDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditICDPH, "BTextEditICDPH")
        Me.BTextEditICDPH.Name = "BTextEditICDPH"
        Me.BTextEditICDPH.NoUpAndDown = True
        Me.BTextEditICDPH.Properties.ReadOnly = True
        Me.BTextEditICDPH.ReadOnlyKeepNormalColors = True
        Me.BTextEditICDPH.StyleController = Me.LayoutControl1
        Me.BTextEditICDPH.TabStop = False
        '
        'BTextEditMesto
        '
        Me.BTextEditMesto.EnterIndex = 0
        Me.BTextEditMesto.EnterStop = False
        Me.BTextEditMesto.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMesto, "BTextEditMesto")
        Me.BTextEditMesto.Name = "BTextEditMesto"
        Me.BTextEditMesto.NoUpAndDown = True
        Me.BTextEditMesto.Properties.ReadOnly = True
        Me.BTextEditMesto.ReadOnlyKeepNormalColors = True
        Me.BTextEditMesto.StyleController = Me.LayoutControl1
        Me.BTextEditMesto.TabStop = False
        '
        'BTextEditUlica
        '
        Me.BTextEditUlica.EnterIndex = 0
        Me.BTextEditUlica.EnterStop = False
        Me.BTextEditUlica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUlica, "BTextEditUlica")
        Me.BTextEditUlica.Name = "BTextEditUlica"
        Me.BTextEditUlica.NoUpAndDown = True
        Me.BTextEditUlica.Properties.ReadOnly = True
        Me.BTextEditUlica.ReadOnlyKeepNormalColors = True
        Me.BTextEditUlica.StyleController = Me.LayoutControl1
        Me.BTextEditUlica.TabStop = False
        '
        'BTextEditPSC
        '
        Me.BTextEditPSC.EnterIndex = 0
        Me.BTextEditPSC.EnterStop = False
        Me.BTextEditPSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPSC, "BTextEditPSC")
        Me.BTextEditPSC.Name = "BTextEditPSC"
        Me.BTextEditPSC.NoUpAndDown = True
        Me.BTextEditPSC.Properties.ReadOnly = True
        Me.BTextEditPSC.ReadOnlyKeepNormalColors = True
        Me.BTextEditPSC.StyleController = Me.LayoutControl1
        Me.BTextEditPSC.TabStop = False
        '
        'BLookUpEditVybDP
        '
        Me.BLookUpEditVybDP.DajLenPrezeranie = False
        Me.BLookUpEditVybDP.EditValueObject = Nothing
        Me.BLookUpEditVybDP.EnterIndex = 0
        Me.BLookUpEditVybDP.EnterMoveNextControl = True
        Me.BLookUpEditVybDP.EnterStop = False
        Me.BLookUpEditVybDP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditVybDP, "BLookUpEditVybDP")
        Me.BLookUpEditVybDP.Name = "BLookUpEditVybDP"
        Me.BLookUpEditVybDP.NoCriteriaAutoHodnota = False
        Me.BLookUpEditVybDP.NoUpAndDown = True
        Me.BLookUpEditVybDP.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditVybDP.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditVybDP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditVybDP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditVybDP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditVybDP.Properties.NullText = resources.GetString("BLookUpEditVybDP.Properties.NullText")
        Me.BLookUpEditVybDP.StyleController = Me.LayoutControl1
        Me.BLookUpEditVybDP.VypniTriBodkyTlacitka = False
        '
        'BTextEditCesta
        '
        Me.BTextEditCesta.EnterIndex = 0
        Me.BTextEditCesta.EnterStop = False
        Me.BTextEditCesta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCesta, "BTextEditCesta")
        Me.BTextEditCesta.Name = "BTextEditCesta"
        Me.BTextEditCesta.NoUpAndDown = True
        Me.BTextEditCesta.Properties.ReadOnly = True
        Me.BTextEditCesta.ReadOnlyKeepNormalColors = True
        Me.BTextEditCesta.StyleController = Me.LayoutControl1
        Me.BTextEditCesta.TabStop = False
        '
        'BTextEditNazFirma
        '
        Me.BTextEditNazFirma.EnterIndex = 0
        Me.BTextEditNazFirma.EnterStop = False
        Me.BTextEditNazFirma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazFirma, "BTextEditNazFirma")
        Me.BTextEditNazFirma.Name = "BTextEditNazFirma"
        Me.BTextEditNazFirma.NoUpAndDown = True
        Me.BTextEditNazFirma.Properties.ReadOnly = True
        Me.BTextEditNazFirma.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazFirma.StyleController = Me.LayoutControl1
        Me.BTextEditNazFirma.TabStop = False
        '
        'BTextEditKodFirma
        '
        Me.BTextEditKodFirma.EnterIndex = 0
        Me.BTextEditKodFirma.EnterStop = False
        Me.BTextEditKodFirma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKodFirma, "BTextEditKodFirma")
        Me.BTextEditKodFirma.Name = "BTextEditKodFirma"
        Me.BTextEditKodFirma.NoUpAndDown = True
        Me.BTextEditKodFirma.Properties.ReadOnly = True
        Me.BTextEditKodFirma.ReadOnlyKeepNormalColors = True
        Me.BTextEditKodFirma.StyleController = Me.LayoutControl1
        Me.BTextEditKodFirma.TabStop = False
        '
        'BSimpleButtonUkDP
        '
        Me.BSimpleButtonUkDP.EnterIndex = 0
        Me.BSimpleButtonUkDP.EnterMoveNextControl = False
        Me.BSimpleButtonUkDP.EnterStop = False
        Me.BSimpleButtonUkDP.ImageOptions.Image = My.Resources.Resources.MenuBar_Open
        Me.BSimpleButtonUkDP.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BSimpleButtonUkDP, "BSimpleButtonUkDP")
        Me.BSimpleButtonUkDP.Name = "BSimpleButtonUkDP"
        Me.BSimpleButtonUkDP.PaintDisabledAsEnabled = False
        Me.BSimpleButtonUkDP.StyleController = Me.LayoutControl1
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.StyleController = Me.LayoutControl1
        '
        'BSimpleButton5
        '
        Me.BSimpleButton5.EnterIndex = 0
        Me.BSimpleButton5.EnterMoveNextControl = False
        Me.BSimpleButton5.EnterStop = False
        Me.BSimpleButton5.ImageOptions.Image = My.Resources.Resources.MenuBar_Open
        Me.BSimpleButton5.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BSimpleButton5, "BSimpleButton5")
        Me.BSimpleButton5.Name = "BSimpleButton5"
        Me.BSimpleButton5.PaintDisabledAsEnabled = False
        Me.BSimpleButton5.StyleController = Me.LayoutControl1
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.EmptySpaceItem4, Me.LayoutControlItem11, Me.LayoutControlGroup3, Me.LayoutControlItem24, Me.LayoutControlGroup4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(672, 548)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem19, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem20, Me.LayoutControlItem25, Me.SimpleLabelItem1, Me.LayoutControlItem8, Me.EmptySpaceItem7, Me.EmptySpaceItem2, Me.LayoutControlItem9, Me.LayoutControlItem7, Me.EmptySpaceItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 107)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(652, 250)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(628, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(46, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditICO
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(186, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(46, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditICDPH
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(186, 30)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(200, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(46, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BTextEditCesta
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(593, 32)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(46, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BTextEditNazFirma
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(186, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(46, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditKodFirma
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(186, 90)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(118, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(46, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BLabelFenrevel
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 175)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(74, 30)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BLabelJU
        Me.LayoutControlItem21.Location = New System.Drawing.Point(194, 175)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(55, 30)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BLabelPU
        Me.LayoutControlItem22.Location = New System.Drawing.Point(138, 175)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem22.Size = New System.Drawing.Size(56, 30)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BLabelSHOP
        Me.LayoutControlItem23.Location = New System.Drawing.Point(249, 175)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(70, 30)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BLabelPAM
        Me.LayoutControlItem20.Location = New System.Drawing.Point(74, 175)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(64, 30)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BSimpleButton5
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem25.ImageOptions.Image = My.Resources.Resources.MenuBar_Open
        Me.LayoutControlItem25.Location = New System.Drawing.Point(593, 120)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem25.Size = New System.Drawing.Size(35, 32)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 152)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(628, 23)
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(156, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditUlica
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(186, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(46, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(386, 30)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(242, 30)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(304, 90)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(324, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEditPSC
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(186, 60)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(118, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(46, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditMesto
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(304, 60)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(324, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(46, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(319, 175)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(309, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(155, 496)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(374, 32)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSimpleButton3
        Me.LayoutControlItem11.Location = New System.Drawing.Point(529, 496)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(123, 32)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup3.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem2})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(652, 107)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BButtonEditAdresarEcoSunVFPData
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(508, 32)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(105, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BGridLookUpEdit1
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(628, 30)
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(105, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButton1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(508, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(120, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BSimpleButton2
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 496)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem24.Size = New System.Drawing.Size(155, 32)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup4.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem12, Me.LayoutControlItem16, Me.LayoutControlItem10})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 357)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(652, 139)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BTextEditNazDP
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem17.Size = New System.Drawing.Size(593, 32)
        Me.LayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(87, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BSimpleButtonUkDP
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(593, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(35, 32)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLookUpEditVybDP
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(593, 30)
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(134, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BSimpleButton4
        Me.LayoutControlItem16.Location = New System.Drawing.Point(593, 32)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(35, 62)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BSimpleButtonVytProst
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(593, 32)
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(134, 0)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'ImportVFPDatProstredia
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "ImportVFPDatProstredia"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.BLabelSHOP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLabelPU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLabelJU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLabelPAM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLabelFenrevel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazDP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditICO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditAdresarEcoSunVFPData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditICDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUlica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditVybDP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCesta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazFirma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKodFirma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents BButtonEditAdresarEcoSunVFPData As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BGridLookUpEdit1 As bGridLookUpEdit
    Friend WithEvents BGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSimpleButton1 As bSimpleButton
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BComboBoxEdit2 As bComboBoxEdit
    Friend WithEvents BTextEditNazov As bTextEdit
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BTextEditICO As bTextEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BTextEditICDPH As bTextEdit
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BTextEditMesto As bTextEdit
    Friend WithEvents BTextEditUlica As bTextEdit
    Friend WithEvents BTextEditPSC As bTextEdit
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents BSimpleButton3 As bSimpleButton
    Friend WithEvents BSimpleButtonVytProst As bSimpleButton
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
    Friend WithEvents BLookUpEditVybDP As bLookUpEdit
    Friend WithEvents LayoutControlItem12 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As bLayoutControlGroup
    Friend WithEvents BTextEditCesta As bTextEdit
    Friend WithEvents LayoutControlItem13 As bLayoutControlItem
    Friend WithEvents BTextEditNazFirma As bTextEdit
    Friend WithEvents BTextEditKodFirma As bTextEdit
    Friend WithEvents LayoutControlItem14 As bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As bLayoutControlItem
    Friend WithEvents BSimpleButton4 As bSimpleButton
    Friend WithEvents LayoutControlItem16 As bLayoutControlItem
    Friend WithEvents BTextEditNazDP As bTextEdit
    Friend WithEvents LayoutControlItem17 As bLayoutControlItem
    Friend WithEvents BSimpleButtonUkDP As bSimpleButton
    Friend WithEvents LayoutControlItem18 As bLayoutControlItem
    Friend WithEvents BLabelSHOP As bCheckEdit
    Friend WithEvents BLabelPU As bCheckEdit
    Friend WithEvents BLabelJU As bCheckEdit
    Friend WithEvents BLabelPAM As bCheckEdit
    Friend WithEvents BLabelFenrevel As bCheckEdit
    Friend WithEvents LayoutControlItem19 As bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As bLayoutControlItem
    Friend WithEvents LayoutControlItem22 As bLayoutControlItem
    Friend WithEvents LayoutControlItem23 As bLayoutControlItem
    Friend WithEvents LayoutControlItem20 As bLayoutControlItem
    Friend WithEvents BSimpleButton2 As bSimpleButton
    Friend WithEvents LayoutControlItem24 As bLayoutControlItem
    Friend WithEvents BSimpleButton5 As bSimpleButton
    Friend WithEvents LayoutControlItem25 As bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem7 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents LayoutControlGroup4 As bLayoutControlGroup

End Class
