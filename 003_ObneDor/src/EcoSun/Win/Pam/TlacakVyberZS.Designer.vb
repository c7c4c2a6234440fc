Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakVyberZS

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakVyberZS))
        Me.BCalcEditMesiac = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRok = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BRadioGroupZS = New ObneDor.Fw.Win.bRadioGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupZS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupZS)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMesiac)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.BackColor = CType(resources.GetObject("BLayoutControl1.OptionsPrint.AppearanceGroupCaption.BackColor"), System.Drawing.Color)
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Font = CType(resources.GetObject("BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Font"), System.Drawing.Font)
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseBackColor = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseTextOptions = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.LayoutControlItem5, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'BCalcEditMesiac
        '
        Me.BCalcEditMesiac.EnterMoveNextControl = True
        Me.BCalcEditMesiac.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMesiac, "BCalcEditMesiac")
        Me.BCalcEditMesiac.Name = "BCalcEditMesiac"
        Me.BCalcEditMesiac.NezobrazovatNulu = False
        Me.BCalcEditMesiac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMesiac.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMesiac.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMesiac.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditMesiac.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMesiac.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditMesiac.Properties.Mask.EditMask = resources.GetString("BCalcEditMesiac.Properties.Mask.EditMask")
        Me.BCalcEditMesiac.Properties.Precision = 2
        Me.BCalcEditMesiac.StyleController = Me.BLayoutControl1
        Me.BCalcEditMesiac.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditMesiac
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(200, 32)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(32, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditMesiac
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(200, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(32, 13)
        '
        'BCalcEditRok
        '
        Me.BCalcEditRok.EnterMoveNextControl = True
        Me.BCalcEditRok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRok, "BCalcEditRok")
        Me.BCalcEditRok.Name = "BCalcEditRok"
        Me.BCalcEditRok.NezobrazovatNulu = False
        Me.BCalcEditRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRok.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRok.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRok.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRok.Properties.Mask.EditMask = resources.GetString("BCalcEditRok.Properties.Mask.EditMask")
        Me.BCalcEditRok.Properties.Precision = 2
        Me.BCalcEditRok.StyleController = Me.BLayoutControl1
        Me.BCalcEditRok.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditRok
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(200, 60)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(200, 32)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(18, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditRok
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(200, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(200, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(32, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(400, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(201, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BRadioGroupZS
        '
        Me.BRadioGroupZS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BRadioGroupZS, "BRadioGroupZS")
        Me.BRadioGroupZS.Name = "BRadioGroupZS"
        Me.BRadioGroupZS.Properties.Appearance.BackColor = CType(resources.GetObject("BRadioGroupZS.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.BRadioGroupZS.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupZS.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupZS.Properties.Columns = 1
        Me.BRadioGroupZS.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupZS.Properties.Items"), resources.GetString("BRadioGroupZS.Properties.Items1"), CType(resources.GetObject("BRadioGroupZS.Properties.Items2"), Boolean), resources.GetString("BRadioGroupZS.Properties.Items3")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupZS.Properties.Items4"), resources.GetString("BRadioGroupZS.Properties.Items5"), CType(resources.GetObject("BRadioGroupZS.Properties.Items6"), Boolean), resources.GetString("BRadioGroupZS.Properties.Items7")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupZS.Properties.Items8"), resources.GetString("BRadioGroupZS.Properties.Items9"), CType(resources.GetObject("BRadioGroupZS.Properties.Items10"), Boolean), resources.GetString("BRadioGroupZS.Properties.Items11")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupZS.Properties.Items12"), resources.GetString("BRadioGroupZS.Properties.Items13"), CType(resources.GetObject("BRadioGroupZS.Properties.Items14"), Boolean), resources.GetString("BRadioGroupZS.Properties.Items15")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupZS.Properties.Items16"), resources.GetString("BRadioGroupZS.Properties.Items17"), CType(resources.GetObject("BRadioGroupZS.Properties.Items18"), Boolean), resources.GetString("BRadioGroupZS.Properties.Items19")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupZS.Properties.Items20"), resources.GetString("BRadioGroupZS.Properties.Items21"), CType(resources.GetObject("BRadioGroupZS.Properties.Items22"), Boolean), resources.GetString("BRadioGroupZS.Properties.Items23"))})
        Me.BRadioGroupZS.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BRadioGroupZS
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(601, 180)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 210)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(601, 173)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'TlacakVyberZS
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "TlacakVyberZS"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupZS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BCalcEditMesiac As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditRok As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BRadioGroupZS As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
