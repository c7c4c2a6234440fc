Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfoVypocetMzdy
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditSumaDan = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSimpleButtonCistaMzda = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonKoniec = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonHrubaMzda = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcEditSumaSP = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSumaZP = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditNCZD = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPvN = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZPzniz = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditIP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditSP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditCistaMzda = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditHrubaMzda = New ObneDor.Fw.Win.bCalcEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemNCZD = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditSumaDan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaSP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaZP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNCZD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPvN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZPzniz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditIP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCistaMzda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHrubaMzda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemNCZD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaDan)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonCistaMzda)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonHrubaMzda)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaSP)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaZP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNCZD)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPvN)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZPzniz)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditIP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZP)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCistaMzda)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHrubaMzda)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1024, 151, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(396, 361)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditSumaDan
        '
        Me.BCalcEditSumaDan.Enabled = False
        Me.BCalcEditSumaDan.EnterIndex = 0
        Me.BCalcEditSumaDan.EnterStop = False
        Me.BCalcEditSumaDan.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSumaDan.Location = New System.Drawing.Point(128, 265)
        Me.BCalcEditSumaDan.Name = "BCalcEditSumaDan"
        Me.BCalcEditSumaDan.NemenitDisabledColor = False
        Me.BCalcEditSumaDan.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaDan.NezobrazovatNulu = False
        Me.BCalcEditSumaDan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSumaDan.Size = New System.Drawing.Size(121, 20)
        Me.BCalcEditSumaDan.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDan.TabIndex = 18
        Me.BCalcEditSumaDan.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSimpleButtonCistaMzda
        '
        Me.BSimpleButtonCistaMzda.EnterIndex = 0
        Me.BSimpleButtonCistaMzda.EnterMoveNextControl = False
        Me.BSimpleButtonCistaMzda.EnterStop = False
        Me.BSimpleButtonCistaMzda.Location = New System.Drawing.Point(176, 311)
        Me.BSimpleButtonCistaMzda.Name = "BSimpleButtonCistaMzda"
        Me.BSimpleButtonCistaMzda.PaintDisabledAsEnabled = False
        Me.BSimpleButtonCistaMzda.Size = New System.Drawing.Size(114, 22)
        Me.BSimpleButtonCistaMzda.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonCistaMzda.TabIndex = 17
        Me.BSimpleButtonCistaMzda.Text = "Vypočítaj čistú mzdu"
        '
        'BSimpleButtonKoniec
        '
        Me.BSimpleButtonKoniec.EnterIndex = 0
        Me.BSimpleButtonKoniec.EnterMoveNextControl = False
        Me.BSimpleButtonKoniec.EnterStop = False
        Me.BSimpleButtonKoniec.Location = New System.Drawing.Point(320, 311)
        Me.BSimpleButtonKoniec.Name = "BSimpleButtonKoniec"
        Me.BSimpleButtonKoniec.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKoniec.Size = New System.Drawing.Size(52, 22)
        Me.BSimpleButtonKoniec.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonKoniec.TabIndex = 16
        Me.BSimpleButtonKoniec.Text = "Koniec"
        '
        'BSimpleButtonHrubaMzda
        '
        Me.BSimpleButtonHrubaMzda.EnterIndex = 0
        Me.BSimpleButtonHrubaMzda.EnterMoveNextControl = False
        Me.BSimpleButtonHrubaMzda.EnterStop = False
        Me.BSimpleButtonHrubaMzda.Location = New System.Drawing.Point(27, 311)
        Me.BSimpleButtonHrubaMzda.Name = "BSimpleButtonHrubaMzda"
        Me.BSimpleButtonHrubaMzda.PaintDisabledAsEnabled = False
        Me.BSimpleButtonHrubaMzda.Size = New System.Drawing.Size(119, 22)
        Me.BSimpleButtonHrubaMzda.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonHrubaMzda.TabIndex = 15
        Me.BSimpleButtonHrubaMzda.Text = "Vypočítaj hrubú mzdu"
        '
        'BCalcEditSumaSP
        '
        Me.BCalcEditSumaSP.Enabled = False
        Me.BCalcEditSumaSP.EnterIndex = 0
        Me.BCalcEditSumaSP.EnterStop = False
        Me.BCalcEditSumaSP.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSumaSP.Location = New System.Drawing.Point(128, 238)
        Me.BCalcEditSumaSP.Name = "BCalcEditSumaSP"
        Me.BCalcEditSumaSP.NemenitDisabledColor = False
        Me.BCalcEditSumaSP.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaSP.NezobrazovatNulu = False
        Me.BCalcEditSumaSP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSumaSP.Size = New System.Drawing.Size(121, 20)
        Me.BCalcEditSumaSP.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaSP.TabIndex = 14
        Me.BCalcEditSumaSP.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaZP
        '
        Me.BCalcEditSumaZP.Enabled = False
        Me.BCalcEditSumaZP.EnterIndex = 0
        Me.BCalcEditSumaZP.EnterStop = False
        Me.BCalcEditSumaZP.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSumaZP.Location = New System.Drawing.Point(128, 214)
        Me.BCalcEditSumaZP.Name = "BCalcEditSumaZP"
        Me.BCalcEditSumaZP.NemenitDisabledColor = False
        Me.BCalcEditSumaZP.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaZP.NezobrazovatNulu = False
        Me.BCalcEditSumaZP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSumaZP.Size = New System.Drawing.Size(121, 20)
        Me.BCalcEditSumaZP.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaZP.TabIndex = 13
        Me.BCalcEditSumaZP.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditNCZD
        '
        Me.BCheckEditNCZD.EnterIndex = 0
        Me.BCheckEditNCZD.EnterStop = False
        Me.BCheckEditNCZD.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNCZD.Location = New System.Drawing.Point(15, 190)
        Me.BCheckEditNCZD.Name = "BCheckEditNCZD"
        Me.BCheckEditNCZD.Properties.Caption = "Započítať NČZD"
        Me.BCheckEditNCZD.Size = New System.Drawing.Size(164, 20)
        Me.BCheckEditNCZD.StyleController = Me.BLayoutControl1
        Me.BCheckEditNCZD.TabIndex = 12
        '
        'BCheckEditPvN
        '
        Me.BCheckEditPvN.EditValue = True
        Me.BCheckEditPvN.EnterIndex = 0
        Me.BCheckEditPvN.EnterStop = False
        Me.BCheckEditPvN.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPvN.Location = New System.Drawing.Point(15, 166)
        Me.BCheckEditPvN.Name = "BCheckEditPvN"
        Me.BCheckEditPvN.Properties.Caption = "Poistenie v nezamestnanosti"
        Me.BCheckEditPvN.Size = New System.Drawing.Size(164, 20)
        Me.BCheckEditPvN.StyleController = Me.BLayoutControl1
        Me.BCheckEditPvN.TabIndex = 11
        '
        'BCheckEditZPzniz
        '
        Me.BCheckEditZPzniz.EnterIndex = 0
        Me.BCheckEditZPzniz.EnterStop = False
        Me.BCheckEditZPzniz.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZPzniz.Location = New System.Drawing.Point(189, 70)
        Me.BCheckEditZPzniz.Name = "BCheckEditZPzniz"
        Me.BCheckEditZPzniz.Properties.Caption = "Znížené zdravotné poistenie"
        Me.BCheckEditZPzniz.Size = New System.Drawing.Size(202, 20)
        Me.BCheckEditZPzniz.StyleController = Me.BLayoutControl1
        Me.BCheckEditZPzniz.TabIndex = 10
        '
        'BCheckEditIP
        '
        Me.BCheckEditIP.EditValue = True
        Me.BCheckEditIP.EnterIndex = 0
        Me.BCheckEditIP.EnterStop = False
        Me.BCheckEditIP.HodnotaAutomatickyPamatat = False
        Me.BCheckEditIP.Location = New System.Drawing.Point(15, 142)
        Me.BCheckEditIP.Name = "BCheckEditIP"
        Me.BCheckEditIP.Properties.Caption = "Invalidné poistenie"
        Me.BCheckEditIP.Size = New System.Drawing.Size(164, 20)
        Me.BCheckEditIP.StyleController = Me.BLayoutControl1
        Me.BCheckEditIP.TabIndex = 9
        '
        'BCheckEditSP
        '
        Me.BCheckEditSP.EditValue = True
        Me.BCheckEditSP.EnterIndex = 0
        Me.BCheckEditSP.EnterStop = False
        Me.BCheckEditSP.HodnotaAutomatickyPamatat = False
        Me.BCheckEditSP.Location = New System.Drawing.Point(15, 118)
        Me.BCheckEditSP.Name = "BCheckEditSP"
        Me.BCheckEditSP.Properties.Caption = "Starobné Poistenie"
        Me.BCheckEditSP.Size = New System.Drawing.Size(164, 20)
        Me.BCheckEditSP.StyleController = Me.BLayoutControl1
        Me.BCheckEditSP.TabIndex = 8
        '
        'BCheckEditNP
        '
        Me.BCheckEditNP.EditValue = True
        Me.BCheckEditNP.EnterIndex = 0
        Me.BCheckEditNP.EnterStop = False
        Me.BCheckEditNP.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNP.Location = New System.Drawing.Point(15, 94)
        Me.BCheckEditNP.Name = "BCheckEditNP"
        Me.BCheckEditNP.Properties.Caption = "Nemocenské poistenie"
        Me.BCheckEditNP.Size = New System.Drawing.Size(164, 20)
        Me.BCheckEditNP.StyleController = Me.BLayoutControl1
        Me.BCheckEditNP.TabIndex = 7
        '
        'BCheckEditZP
        '
        Me.BCheckEditZP.EditValue = True
        Me.BCheckEditZP.EnterIndex = 0
        Me.BCheckEditZP.EnterStop = False
        Me.BCheckEditZP.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZP.Location = New System.Drawing.Point(15, 70)
        Me.BCheckEditZP.Name = "BCheckEditZP"
        Me.BCheckEditZP.Properties.Caption = "Zdravotné poistenie"
        Me.BCheckEditZP.Size = New System.Drawing.Size(164, 20)
        Me.BCheckEditZP.StyleController = Me.BLayoutControl1
        Me.BCheckEditZP.TabIndex = 6
        '
        'BCalcEditCistaMzda
        '
        Me.BCalcEditCistaMzda.EnterIndex = 0
        Me.BCalcEditCistaMzda.EnterStop = False
        Me.BCalcEditCistaMzda.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCistaMzda.Location = New System.Drawing.Point(128, 36)
        Me.BCalcEditCistaMzda.Name = "BCalcEditCistaMzda"
        Me.BCalcEditCistaMzda.NemenitDisabledColor = False
        Me.BCalcEditCistaMzda.NezobrazovatKalkulacku = True
        Me.BCalcEditCistaMzda.NezobrazovatNulu = False
        Me.BCalcEditCistaMzda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCistaMzda.Size = New System.Drawing.Size(121, 20)
        Me.BCalcEditCistaMzda.StyleController = Me.BLayoutControl1
        Me.BCalcEditCistaMzda.TabIndex = 5
        Me.BCalcEditCistaMzda.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditHrubaMzda
        '
        Me.BCalcEditHrubaMzda.EnterIndex = 0
        Me.BCalcEditHrubaMzda.EnterStop = False
        Me.BCalcEditHrubaMzda.HodnotaAutomatickyPamatat = False
        Me.BCalcEditHrubaMzda.Location = New System.Drawing.Point(128, 12)
        Me.BCalcEditHrubaMzda.Name = "BCalcEditHrubaMzda"
        Me.BCalcEditHrubaMzda.NemenitDisabledColor = False
        Me.BCalcEditHrubaMzda.NezobrazovatKalkulacku = True
        Me.BCalcEditHrubaMzda.NezobrazovatNulu = False
        Me.BCalcEditHrubaMzda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditHrubaMzda.Size = New System.Drawing.Size(121, 20)
        Me.BCalcEditHrubaMzda.StyleController = Me.BLayoutControl1
        Me.BCalcEditHrubaMzda.TabIndex = 4
        Me.BCalcEditHrubaMzda.ZobrazovatNulyZaDesCiarkou = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem8, Me.BLayoutControlItem9, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.BLayoutControlItem10, Me.SimpleLabelItemNCZD, Me.BLayoutControlItem11, Me.BLayoutControlItem12, Me.EmptySpaceItem4, Me.BLayoutControlItem13, Me.BLayoutControlItem14, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.EmptySpaceItem11, Me.BLayoutControlItem15, Me.EmptySpaceItem10, Me.EmptySpaceItem12})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(396, 361)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCalcEditHrubaMzda
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(10, 10)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(244, 24)
        Me.BLayoutControlItem1.Text = "Hrubá mzda"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(108, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(10, 290)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(386, 16)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditCistaMzda
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(10, 34)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(244, 24)
        Me.BLayoutControlItem2.Text = "Čistá mzda"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(108, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditZP
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(10, 68)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(174, 24)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditNP
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(10, 92)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(174, 24)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckEditSP
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(10, 116)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(174, 24)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCheckEditIP
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(10, 140)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(174, 24)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckEditZPzniz
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(184, 68)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(212, 24)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCheckEditPvN
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(10, 164)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(174, 24)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCheckEditNCZD
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(10, 188)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(174, 24)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(10, 58)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(386, 10)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(184, 92)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(212, 96)
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCalcEditSumaZP
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(10, 212)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(244, 24)
        Me.BLayoutControlItem10.Text = "Zdravotná poisťovňa"
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(108, 13)
        '
        'SimpleLabelItemNCZD
        '
        Me.SimpleLabelItemNCZD.Location = New System.Drawing.Point(184, 188)
        Me.SimpleLabelItemNCZD.Name = "SimpleLabelItemNCZD"
        Me.SimpleLabelItemNCZD.Size = New System.Drawing.Size(212, 24)
        Me.SimpleLabelItemNCZD.Text = "0,00"
        Me.SimpleLabelItemNCZD.TextSize = New System.Drawing.Size(108, 13)
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCalcEditSumaSP
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(10, 236)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(244, 24)
        Me.BLayoutControlItem11.Text = "Sociálna poisťovňa"
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(108, 13)
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BSimpleButtonHrubaMzda
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(22, 306)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(129, 32)
        Me.BLayoutControlItem12.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 338)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 23)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 23)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(396, 23)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BSimpleButtonKoniec
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(315, 306)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(62, 32)
        Me.BLayoutControlItem13.TextVisible = False
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BSimpleButtonCistaMzda
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(171, 306)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(124, 32)
        Me.BLayoutControlItem14.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(10, 306)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(12, 32)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(151, 306)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(20, 32)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(295, 306)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(20, 32)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(377, 306)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(19, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(19, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(19, 32)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(254, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(142, 48)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(254, 212)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(142, 78)
        '
        'BLayoutControlItem15
        '
        Me.BLayoutControlItem15.Control = Me.BCalcEditSumaDan
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(10, 260)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(244, 30)
        Me.BLayoutControlItem15.Text = "Finančná správa (daň)"
        Me.BLayoutControlItem15.TextSize = New System.Drawing.Size(108, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(10, 0)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(386, 10)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(10, 338)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'InfoVypocetMzdy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(396, 361)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "InfoVypocetMzdy"
        Me.Text = "Informatívny výpočet mzdy"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditSumaDan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaSP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaZP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNCZD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPvN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZPzniz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditIP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCistaMzda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHrubaMzda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemNCZD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonCistaMzda As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonKoniec As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonHrubaMzda As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BCalcEditSumaSP As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSumaZP As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCheckEditNCZD As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPvN As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZPzniz As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditIP As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditSP As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditNP As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZP As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCalcEditCistaMzda As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditHrubaMzda As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemNCZD As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditSumaDan As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
