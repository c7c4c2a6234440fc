Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRocnaOasis
    Inherits ObneDor.EcoSun.Win.FormRocna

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
        Me.BCheckEditLenZmeny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditClose = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditCP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKarty = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        Me.BSimpleButton4 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BMemoEditImport = New ObneDor.Fw.Win.bMemoEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditPrepocet = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditOBJ = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditStavyNenulove = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty = New ObneDor.Fw.Win.bCheckEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemClose = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BLayoutControlVP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditLenZmeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditClose.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditImport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPrepocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOBJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditStavyNenulove.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlVP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditLenZmeny)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditClose)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKarty)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton4)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditImport)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPrepocet)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOBJ)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditStavyNenulove)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty)
        Me.BLayoutControl1.Controls.Add(Me.LabelControl11)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem4, Me.LayoutControlItem3})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(676, 411, 692, 476)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(600, 406)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckEditLenZmeny
        '
        Me.BCheckEditLenZmeny.EnterIndex = 0
        Me.BCheckEditLenZmeny.EnterStop = False
        Me.BCheckEditLenZmeny.HodnotaAutomatickyPamatat = False
        Me.BCheckEditLenZmeny.Location = New System.Drawing.Point(44, 169)
        Me.BCheckEditLenZmeny.Name = "BCheckEditLenZmeny"
        Me.BCheckEditLenZmeny.Properties.Caption = "Len zmenené karty"
        Me.BCheckEditLenZmeny.Size = New System.Drawing.Size(532, 20)
        Me.BCheckEditLenZmeny.StyleController = Me.BLayoutControl1
        Me.BCheckEditLenZmeny.TabIndex = 81
        '
        'BCheckEditVP
        '
        Me.BCheckEditVP.EditValue = True
        Me.BCheckEditVP.EnterIndex = 0
        Me.BCheckEditVP.EnterStop = False
        Me.BCheckEditVP.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVP.Location = New System.Drawing.Point(24, 258)
        Me.BCheckEditVP.Name = "BCheckEditVP"
        Me.BCheckEditVP.Properties.Caption = "nevybavených výrobných príkazov"
        Me.BCheckEditVP.Size = New System.Drawing.Size(552, 20)
        Me.BCheckEditVP.StyleController = Me.BLayoutControl1
        Me.BCheckEditVP.TabIndex = 80
        '
        'BCheckEditClose
        '
        Me.BCheckEditClose.EditValue = True
        Me.BCheckEditClose.EnterIndex = 0
        Me.BCheckEditClose.EnterStop = False
        Me.BCheckEditClose.HodnotaAutomatickyPamatat = False
        Me.BCheckEditClose.Location = New System.Drawing.Point(24, 307)
        Me.BCheckEditClose.Name = "BCheckEditClose"
        Me.BCheckEditClose.Properties.Caption = "Po skončení zatvoriť toto okno"
        Me.BCheckEditClose.Size = New System.Drawing.Size(552, 20)
        Me.BCheckEditClose.StyleController = Me.BLayoutControl1
        Me.BCheckEditClose.TabIndex = 79
        '
        'BCheckEditCP
        '
        Me.BCheckEditCP.EditValue = True
        Me.BCheckEditCP.EnterIndex = 0
        Me.BCheckEditCP.EnterStop = False
        Me.BCheckEditCP.HodnotaAutomatickyPamatat = False
        Me.BCheckEditCP.Location = New System.Drawing.Point(24, 234)
        Me.BCheckEditCP.Name = "BCheckEditCP"
        Me.BCheckEditCP.Properties.Caption = "cenových ponúk s platnosťou po roku"
        Me.BCheckEditCP.Size = New System.Drawing.Size(552, 20)
        Me.BCheckEditCP.StyleController = Me.BLayoutControl1
        Me.BCheckEditCP.TabIndex = 78
        '
        'BCheckEditKarty
        '
        Me.BCheckEditKarty.EditValue = True
        Me.BCheckEditKarty.EnterIndex = 0
        Me.BCheckEditKarty.EnterStop = False
        Me.BCheckEditKarty.HodnotaAutomatickyPamatat = False
        Me.BCheckEditKarty.Location = New System.Drawing.Point(24, 73)
        Me.BCheckEditKarty.Name = "BCheckEditKarty"
        Me.BCheckEditKarty.Properties.Caption = "katalógu, skladových kariet a ďalších číselníkov"
        Me.BCheckEditKarty.Properties.ReadOnly = True
        Me.BCheckEditKarty.Size = New System.Drawing.Size(552, 20)
        Me.BCheckEditKarty.StyleController = Me.BLayoutControl1
        Me.BCheckEditKarty.TabIndex = 77
        '
        'BLabelControl1
        '
        Me.BLabelControl1.Appearance.FontSizeDelta = 1
        Me.BLabelControl1.Appearance.Options.UseFont = True
        Me.BLabelControl1.FontAutoSize = False
        Me.BLabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.Size = New System.Drawing.Size(8, 14)
        Me.BLabelControl1.StyleController = Me.BLayoutControl1
        Me.BLabelControl1.TabIndex = 76
        Me.BLabelControl1.Text = ".."
        '
        'BSimpleButton4
        '
        Me.BSimpleButton4.EnterIndex = 0
        Me.BSimpleButton4.EnterMoveNextControl = False
        Me.BSimpleButton4.EnterStop = False
        Me.BSimpleButton4.Location = New System.Drawing.Point(12, 257)
        Me.BSimpleButton4.Name = "BSimpleButton4"
        Me.BSimpleButton4.PaintDisabledAsEnabled = False
        Me.BSimpleButton4.Size = New System.Drawing.Size(593, 22)
        Me.BSimpleButton4.StyleController = Me.BLayoutControl1
        Me.BSimpleButton4.TabIndex = 66
        Me.BSimpleButton4.Text = "Ukaž txt Sql"
        '
        'BMemoEditImport
        '
        Me.BMemoEditImport.Location = New System.Drawing.Point(24, 73)
        Me.BMemoEditImport.Name = "BMemoEditImport"
        Me.BMemoEditImport.NoUpAndDown = False
        Me.BMemoEditImport.Properties.ReadOnly = True
        Me.BMemoEditImport.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.BMemoEditImport.Properties.WordWrap = False
        Me.BMemoEditImport.Size = New System.Drawing.Size(552, 283)
        Me.BMemoEditImport.StyleController = Me.BLayoutControl1
        Me.BMemoEditImport.TabIndex = 64
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.CausesValidation = False
        Me.BSimpleButton1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.ImageOptions.Image = My.Resources.Resources.Action_Close
        Me.BSimpleButton1.Location = New System.Drawing.Point(280, 372)
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.Size = New System.Drawing.Size(308, 22)
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        Me.BSimpleButton1.TabIndex = 7
        Me.BSimpleButton1.Text = "Zrušiť"
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        Me.BSimpleButton2.ImageOptions.Image = My.Resources.Resources.apply_16x16
        Me.BSimpleButton2.Location = New System.Drawing.Point(12, 372)
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.Size = New System.Drawing.Size(264, 22)
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        Me.BSimpleButton2.TabIndex = 6
        Me.BSimpleButton2.Text = "Spustiť ročnú uzávierku"
        '
        'BCheckEditPrepocet
        '
        Me.BCheckEditPrepocet.EditValue = True
        Me.BCheckEditPrepocet.EnterIndex = 0
        Me.BCheckEditPrepocet.EnterStop = False
        Me.BCheckEditPrepocet.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPrepocet.Location = New System.Drawing.Point(24, 282)
        Me.BCheckEditPrepocet.Name = "BCheckEditPrepocet"
        Me.BCheckEditPrepocet.Properties.Caption = "Po dokončení vykonať prepočet skladových kariet"
        Me.BCheckEditPrepocet.Size = New System.Drawing.Size(552, 20)
        Me.BCheckEditPrepocet.StyleController = Me.BLayoutControl1
        Me.BCheckEditPrepocet.TabIndex = 77
        '
        'BCheckEditOBJ
        '
        Me.BCheckEditOBJ.EditValue = True
        Me.BCheckEditOBJ.EnterIndex = 0
        Me.BCheckEditOBJ.EnterStop = False
        Me.BCheckEditOBJ.HodnotaAutomatickyPamatat = False
        Me.BCheckEditOBJ.Location = New System.Drawing.Point(24, 210)
        Me.BCheckEditOBJ.Name = "BCheckEditOBJ"
        Me.BCheckEditOBJ.Properties.Caption = "nevybavených objednávok"
        Me.BCheckEditOBJ.Size = New System.Drawing.Size(552, 20)
        Me.BCheckEditOBJ.StyleController = Me.BLayoutControl1
        Me.BCheckEditOBJ.TabIndex = 77
        '
        'BCheckEditStavyNenulove
        '
        Me.BCheckEditStavyNenulove.EditValue = True
        Me.BCheckEditStavyNenulove.EnterIndex = 0
        Me.BCheckEditStavyNenulove.EnterStop = False
        Me.BCheckEditStavyNenulove.HodnotaAutomatickyPamatat = False
        Me.BCheckEditStavyNenulove.Location = New System.Drawing.Point(24, 145)
        Me.BCheckEditStavyNenulove.Name = "BCheckEditStavyNenulove"
        Me.BCheckEditStavyNenulove.Properties.Caption = "počiatočných stavov a priemerných cien skladových kariet"
        Me.BCheckEditStavyNenulove.Size = New System.Drawing.Size(552, 20)
        Me.BCheckEditStavyNenulove.StyleController = Me.BLayoutControl1
        Me.BCheckEditStavyNenulove.TabIndex = 77
        '
        'BCheckEditNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju
        '
        Me.BCheckEditNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju.EnterIndex = 0
        Me.BCheckEditNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju.EnterStop = False
        Me.BCheckEditNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju.Location = New System.Drawing.Point(44, 97)
        Me.BCheckEditNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju.Name = "BCheckEditNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju"
        Me.BCheckEditNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju.Properties.Caption = "Neprenášať karty, ktoré majú v starom roku nulový stav a v novom roku neexistujú"
        Me.BCheckEditNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju.Size = New System.Drawing.Size(532, 20)
        Me.BCheckEditNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju.StyleController = Me.BLayoutControl1
        Me.BCheckEditNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju.TabIndex = 81
        '
        'BCheckEditNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty
        '
        Me.BCheckEditNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty.EnterIndex = 0
        Me.BCheckEditNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty.EnterStop = False
        Me.BCheckEditNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty.Location = New System.Drawing.Point(44, 121)
        Me.BCheckEditNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty.Name = "BCheckEditNeprenasatKatalogyBezKariet"
        Me.BCheckEditNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty.Properties.Caption = "Neprenášať katalógy, ktoré majú v starom roku nulový stav a v novom roku neexistu" & _
    "jú a nemajú karty"
        Me.BCheckEditNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty.Size = New System.Drawing.Size(532, 20)
        Me.BCheckEditNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty.StyleController = Me.BLayoutControl1
        Me.BCheckEditNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty.TabIndex = 81
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic)
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(44, 193)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(532, 13)
        Me.LabelControl11.StyleController = Me.BLayoutControl1
        Me.LabelControl11.TabIndex = 16
        Me.LabelControl11.Text = "Kde počiatočný stav alebo priem. cena v novom roku sa nezhoduje s koncovým stavom" & _
    " v starom roku"
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 245)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(103, 26)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButton4
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 245)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(597, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.BLayoutControlItem3, Me.BTabbedGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(600, 406)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButton1
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(268, 360)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(312, 26)
        Me.LayoutControlItem4.Text = "LayoutControlItem3"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSimpleButton2
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 360)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(268, 26)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(268, 26)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(268, 26)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "LayoutControlItem2"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BLabelControl1
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 10)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(580, 26)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 26)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup2
        Me.BTabbedGroup1.Size = New System.Drawing.Size(580, 334)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup2, Me.BLayoutControlGroup1})
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.LayoutControlItem2, Me.BLayoutControlItem5, Me.LayoutControlItem6, Me.BLayoutControlItemClose, Me.SimpleSeparator1, Me.BLayoutControlVP, Me.EmptySpaceItem1, Me.layNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju, Me.layNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty, Me.BLayoutControlItem6, Me.BEmptySpaceItem2, Me.BEmptySpaceItem1, Me.BLayoutControlItem7})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(556, 287)
        Me.BLayoutControlGroup2.Text = "Uzávierka"
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditKarty
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(556, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditPrepocet
        Me.BLayoutControlItem2.CustomizationFormText = "BLayoutControlItem1"
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 209)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(556, 24)
        Me.BLayoutControlItem2.Text = "BLayoutControlItem1"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCheckEditOBJ
        Me.LayoutControlItem2.CustomizationFormText = "BLayoutControlItem1"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 137)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(556, 24)
        Me.LayoutControlItem2.Text = "BLayoutControlItem1"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckEditCP
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 161)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(556, 24)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditStavyNenulove
        Me.LayoutControlItem6.CustomizationFormText = "BLayoutControlItem1"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(556, 24)
        Me.LayoutControlItem6.Text = "BLayoutControlItem1"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItemClose
        '
        Me.BLayoutControlItemClose.Control = Me.BCheckEditClose
        Me.BLayoutControlItemClose.Location = New System.Drawing.Point(0, 234)
        Me.BLayoutControlItemClose.Name = "BLayoutControlItemClose"
        Me.BLayoutControlItemClose.Size = New System.Drawing.Size(556, 24)
        Me.BLayoutControlItemClose.Text = "Po skončení zatvoriť toto okno"
        Me.BLayoutControlItemClose.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemClose.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 233)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(556, 1)
        '
        'BLayoutControlVP
        '
        Me.BLayoutControlVP.Control = Me.BCheckEditVP
        Me.BLayoutControlVP.Location = New System.Drawing.Point(0, 185)
        Me.BLayoutControlVP.Name = "BLayoutControlVP"
        Me.BLayoutControlVP.Size = New System.Drawing.Size(556, 24)
        Me.BLayoutControlVP.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlVP.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 258)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(19, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(19, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(556, 29)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'layNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju
        '
        Me.layNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju.Control = Me.BCheckEditNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju
        Me.layNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju.CustomizationFormText = "Neprenášať karty s nulovým stavom"
        Me.layNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju.Location = New System.Drawing.Point(20, 24)
        Me.layNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju.MinSize = New System.Drawing.Size(221, 24)
        Me.layNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju.Name = "layNeprenasatKartySNulovymStavom"
        Me.layNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju.Size = New System.Drawing.Size(536, 24)
        Me.layNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju.Text = "Neprenášať karty s nulovým stavom"
        Me.layNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju.TextSize = New System.Drawing.Size(0, 0)
        Me.layNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju.TextVisible = False
        '
        'layNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty
        '
        Me.layNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty.Control = Me.BCheckEditNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty
        Me.layNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty.CustomizationFormText = "Neprenášať karty s nulovým stavom"
        Me.layNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty.Location = New System.Drawing.Point(20, 48)
        Me.layNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty.MinSize = New System.Drawing.Size(237, 24)
        Me.layNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty.Name = "layNeprenasatKatalogyBezKariet"
        Me.layNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty.Size = New System.Drawing.Size(536, 24)
        Me.layNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty.Text = "Neprenášať karty s nulovým stavom"
        Me.layNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty.TextSize = New System.Drawing.Size(0, 0)
        Me.layNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty.TextVisible = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCheckEditLenZmeny
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(20, 96)
        Me.BLayoutControlItem6.MinSize = New System.Drawing.Size(118, 24)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(536, 24)
        Me.BLayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 96)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(20, 41)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(20, 48)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.LabelControl11
        Me.BLayoutControlItem7.CustomizationFormText = " "
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(20, 120)
        Me.BLayoutControlItem7.MinSize = New System.Drawing.Size(215, 17)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(536, 17)
        Me.BLayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem7.Text = " "
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(556, 287)
        Me.BLayoutControlGroup1.Text = "Detaily priebehu"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BMemoEditImport
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(556, 287)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'FormRocnaOasis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.BSimpleButton1
        Me.ClientSize = New System.Drawing.Size(600, 406)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.LayNewPouzit = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRocnaOasis"
        Me.Text = "Uzávierkové funkcie OASIS a SHOP"
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditLenZmeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditClose.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditImport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPrepocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOBJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditStavyNenulove.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlVP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BMemoEditImport As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BSimpleButton4 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLabelControl1 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTabbedGroup1 As ObneDor.Fw.Win.bTabbedGroup
    Friend WithEvents BLayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKarty As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPrepocet As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditOBJ As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditCP As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditStavyNenulove As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditClose As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemClose As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BCheckEditVP As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlVP As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditLenZmeny As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
