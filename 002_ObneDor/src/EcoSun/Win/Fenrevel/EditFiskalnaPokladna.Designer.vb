Namespace EcoSun.Win.Fenrevel

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditFiskalnaPokladna
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditFiskalnaPokladna))
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditTerminalCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditAktivna = New ObneDor.Fw.Win.bCheckEdit()
        Me.BButtonEditVfpCestaImport = New ObneDor.Fw.Win.bButtonEdit()
        Me.BTextEditTyp = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonNacitajFiscal = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditPocitac = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDKP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditSN = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemVfpCestaImport = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemAktivna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTerminalCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemFiscal = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemDalsie = New DevExpress.XtraLayout.SimpleLabelItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditTerminalCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAktivna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditVfpCestaImport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPocitac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDKP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVfpCestaImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemAktivna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTerminalCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemFiscal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDalsie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        Me.UcStyriEditTlacitka1.MinimumSize = New System.Drawing.Size(448, 42)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Nothing
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTerminalCislo)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAktivna)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditVfpCestaImport)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTyp)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonNacitajFiscal)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPocitac)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDKP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSN)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(869, 264, 467, 486))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditTerminalCislo
        '
        Me.BTextEditTerminalCislo.EnterIndex = 0
        Me.BTextEditTerminalCislo.EnterStop = False
        Me.BTextEditTerminalCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTerminalCislo, "BTextEditTerminalCislo")
        Me.BTextEditTerminalCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditTerminalCislo.Name = "BTextEditTerminalCislo"
        Me.BTextEditTerminalCislo.NoUpAndDown = True
        Me.BTextEditTerminalCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditTerminalCislo.StyleController = Me.BLayoutControl1
        '
        'BCheckEditAktivna
        '
        Me.BCheckEditAktivna.EnterIndex = 0
        Me.BCheckEditAktivna.EnterStop = False
        Me.BCheckEditAktivna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAktivna, "BCheckEditAktivna")
        Me.BCheckEditAktivna.MenuManager = Me.BarManagerEdit
        Me.BCheckEditAktivna.Name = "BCheckEditAktivna"
        Me.BCheckEditAktivna.Properties.Caption = resources.GetString("BCheckEditAktivna.Properties.Caption")
        Me.BCheckEditAktivna.StyleController = Me.BLayoutControl1
        '
        'BButtonEditVfpCestaImport
        '
        Me.BButtonEditVfpCestaImport.EnterIndex = 0
        Me.BButtonEditVfpCestaImport.EnterStop = False
        Me.BButtonEditVfpCestaImport.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditVfpCestaImport, "BButtonEditVfpCestaImport")
        Me.BButtonEditVfpCestaImport.MenuManager = Me.BarManagerEdit
        Me.BButtonEditVfpCestaImport.Name = "BButtonEditVfpCestaImport"
        Me.BButtonEditVfpCestaImport.NoUpAndDown = True
        Me.BButtonEditVfpCestaImport.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditVfpCestaImport.StyleController = Me.BLayoutControl1
        '
        'BTextEditTyp
        '
        Me.BTextEditTyp.EnterIndex = 0
        Me.BTextEditTyp.EnterMoveNextControl = True
        Me.BTextEditTyp.EnterStop = False
        Me.BTextEditTyp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTyp, "BTextEditTyp")
        Me.BTextEditTyp.MenuManager = Me.BarManagerEdit
        Me.BTextEditTyp.Name = "BTextEditTyp"
        Me.BTextEditTyp.NoUpAndDown = True
        Me.BTextEditTyp.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditTyp.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditTyp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTyp.Properties.ReadOnly = True
        Me.BTextEditTyp.ReadOnlyKeepNormalColors = True
        Me.BTextEditTyp.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonNacitajFiscal
        '
        Me.BSimpleButtonNacitajFiscal.EnterIndex = 0
        Me.BSimpleButtonNacitajFiscal.EnterMoveNextControl = False
        Me.BSimpleButtonNacitajFiscal.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonNacitajFiscal, "BSimpleButtonNacitajFiscal")
        Me.BSimpleButtonNacitajFiscal.Name = "BSimpleButtonNacitajFiscal"
        Me.BSimpleButtonNacitajFiscal.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditPocitac
        '
        Me.BLookUpEditPocitac.DajLenPrezeranie = False
        Me.BLookUpEditPocitac.EditValueObject = Nothing
        Me.BLookUpEditPocitac.EnterIndex = 0
        Me.BLookUpEditPocitac.EnterMoveNextControl = True
        Me.BLookUpEditPocitac.EnterStop = False
        Me.BLookUpEditPocitac.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPocitac, "BLookUpEditPocitac")
        Me.BLookUpEditPocitac.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditPocitac.Name = "BLookUpEditPocitac"
        Me.BLookUpEditPocitac.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPocitac.NoUpAndDown = True
        Me.BLookUpEditPocitac.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPocitac.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditPocitac.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditPocitac.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPocitac.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditPocitac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPocitac.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPocitac.Properties.NullText = resources.GetString("BLookUpEditPocitac.Properties.NullText")
        Me.BLookUpEditPocitac.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPocitac.VypniTriBodkyTlacitka = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNazov.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BTextEditDKP
        '
        resources.ApplyResources(Me.BTextEditDKP, "BTextEditDKP")
        Me.BTextEditDKP.EnterIndex = 0
        Me.BTextEditDKP.EnterMoveNextControl = True
        Me.BTextEditDKP.EnterStop = False
        Me.BTextEditDKP.HodnotaAutomatickyPamatat = False
        Me.BTextEditDKP.MenuManager = Me.BarManagerEdit
        Me.BTextEditDKP.Name = "BTextEditDKP"
        Me.BTextEditDKP.NoUpAndDown = True
        Me.BTextEditDKP.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDKP.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDKP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDKP.Properties.NullText = resources.GetString("BTextEditDKP.Properties.NullText")
        Me.BTextEditDKP.Properties.ReadOnly = True
        Me.BTextEditDKP.ReadOnlyKeepNormalColors = True
        Me.BTextEditDKP.StyleController = Me.BLayoutControl1
        '
        'BTextEditSN
        '
        resources.ApplyResources(Me.BTextEditSN, "BTextEditSN")
        Me.BTextEditSN.EnterIndex = 0
        Me.BTextEditSN.EnterMoveNextControl = True
        Me.BTextEditSN.EnterStop = False
        Me.BTextEditSN.HodnotaAutomatickyPamatat = False
        Me.BTextEditSN.Name = "BTextEditSN"
        Me.BTextEditSN.NoUpAndDown = True
        Me.BTextEditSN.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditSN.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditSN.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSN.Properties.NullText = resources.GetString("BTextEditSN.Properties.NullText")
        Me.BTextEditSN.Properties.ReadOnly = True
        Me.BTextEditSN.ReadOnlyKeepNormalColors = True
        Me.BTextEditSN.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlItemVfpCestaImport, Me.LayoutControlItemAktivna, Me.LayoutControlItemTerminalCislo, Me.LayoutControlItem1, Me.LayoutControlItem5, Me.LayoutControlItem3, Me.LayoutControlItem6, Me.SimpleLabelItemFiscal, Me.SimpleLabelItemDalsie})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(472, 349)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 123)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(452, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditPocitac
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 147)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(452, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(126, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 242)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(452, 87)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemVfpCestaImport
        '
        Me.LayoutControlItemVfpCestaImport.Control = Me.BButtonEditVfpCestaImport
        Me.LayoutControlItemVfpCestaImport.Location = New System.Drawing.Point(0, 195)
        Me.LayoutControlItemVfpCestaImport.Name = "LayoutControlItemVfpCestaImport"
        Me.LayoutControlItemVfpCestaImport.Size = New System.Drawing.Size(452, 24)
        resources.ApplyResources(Me.LayoutControlItemVfpCestaImport, "LayoutControlItemVfpCestaImport")
        Me.LayoutControlItemVfpCestaImport.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItemAktivna
        '
        Me.LayoutControlItemAktivna.Control = Me.BCheckEditAktivna
        Me.LayoutControlItemAktivna.Location = New System.Drawing.Point(0, 219)
        Me.LayoutControlItemAktivna.Name = "LayoutControlItemAktivna"
        Me.LayoutControlItemAktivna.Size = New System.Drawing.Size(452, 23)
        Me.LayoutControlItemAktivna.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemAktivna.TextVisible = False
        '
        'LayoutControlItemTerminalCislo
        '
        Me.LayoutControlItemTerminalCislo.Control = Me.BTextEditTerminalCislo
        Me.LayoutControlItemTerminalCislo.Location = New System.Drawing.Point(0, 171)
        Me.LayoutControlItemTerminalCislo.Name = "LayoutControlItemTerminalCislo"
        Me.LayoutControlItemTerminalCislo.Size = New System.Drawing.Size(452, 24)
        resources.ApplyResources(Me.LayoutControlItemTerminalCislo, "LayoutControlItemTerminalCislo")
        Me.LayoutControlItemTerminalCislo.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditDKP
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(308, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSimpleButtonNacitajFiscal
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(308, 23)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(144, 72)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditSN
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 47)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(308, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditTyp
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 71)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(308, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(126, 13)
        '
        'SimpleLabelItemFiscal
        '
        Me.SimpleLabelItemFiscal.AllowHotTrack = False
        Me.SimpleLabelItemFiscal.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemFiscal.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemFiscal.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemFiscal.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemFiscal.Name = "SimpleLabelItemFiscal"
        Me.SimpleLabelItemFiscal.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        Me.SimpleLabelItemFiscal.Size = New System.Drawing.Size(452, 23)
        resources.ApplyResources(Me.SimpleLabelItemFiscal, "SimpleLabelItemFiscal")
        Me.SimpleLabelItemFiscal.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemFiscal.TextSize = New System.Drawing.Size(146, 13)
        '
        'SimpleLabelItemDalsie
        '
        Me.SimpleLabelItemDalsie.AllowHotTrack = False
        Me.SimpleLabelItemDalsie.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemDalsie.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemDalsie.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemDalsie.Location = New System.Drawing.Point(0, 95)
        Me.SimpleLabelItemDalsie.Name = "SimpleLabelItemDalsie"
        Me.SimpleLabelItemDalsie.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItemDalsie.Size = New System.Drawing.Size(452, 28)
        resources.ApplyResources(Me.SimpleLabelItemDalsie, "SimpleLabelItemDalsie")
        Me.SimpleLabelItemDalsie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemDalsie.TextSize = New System.Drawing.Size(34, 13)
        '
        'EditFiskalnaPokladna
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditFiskalnaPokladna"
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditTerminalCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAktivna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditVfpCestaImport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPocitac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDKP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVfpCestaImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemAktivna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTerminalCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemFiscal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemDalsie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditDKP As Fw.Win.bTextEdit
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BTextEditNazov As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSN As Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditPocitac As Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonNacitajFiscal As Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditTyp As Fw.Win.bTextEdit
    Friend WithEvents BButtonEditVfpCestaImport As Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItemVfpCestaImport As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditAktivna As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemAktivna As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditTerminalCislo As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemTerminalCislo As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemFiscal As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemDalsie As DevExpress.XtraLayout.SimpleLabelItem
End Class
End Namespace
