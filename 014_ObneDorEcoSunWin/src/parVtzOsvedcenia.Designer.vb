<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parVtzOsvedcenia
    Inherits _parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parVtzOsvedcenia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BRadioGroupSposobEvidencieOsvedceni = New ObneDor.Fw.Win.bRadioGroup()
        Me.txtOsvedceniaNotifikaciaKopia = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditOsvedceniaNotifPocDniPred = New ObneDor.Fw.Win.bCalcEdit()
        Me.chkOsvedceniaNotifikaciaDrzitel = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkOsvedceniaNotifikacia = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BRadioGroupSposobEvidencieOsvedceni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOsvedceniaNotifikaciaKopia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOsvedceniaNotifPocDniPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOsvedceniaNotifikaciaDrzitel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOsvedceniaNotifikacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupSposobEvidencieOsvedceni)
        Me.BLayoutControl1.Controls.Add(Me.txtOsvedceniaNotifikaciaKopia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOsvedceniaNotifPocDniPred)
        Me.BLayoutControl1.Controls.Add(Me.chkOsvedceniaNotifikaciaDrzitel)
        Me.BLayoutControl1.Controls.Add(Me.chkOsvedceniaNotifikacia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(860, 165, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BRadioGroupSposobEvidencieOsvedceni
        '
        Me.BRadioGroupSposobEvidencieOsvedceni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BRadioGroupSposobEvidencieOsvedceni, "BRadioGroupSposobEvidencieOsvedceni")
        Me.BRadioGroupSposobEvidencieOsvedceni.Name = "BRadioGroupSposobEvidencieOsvedceni"
        Me.BRadioGroupSposobEvidencieOsvedceni.Properties.Appearance.BackColor = CType(resources.GetObject("BRadioGroupSposobEvidencieOsvedceni.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.BRadioGroupSposobEvidencieOsvedceni.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupSposobEvidencieOsvedceni.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupSposobEvidencieOsvedceni.Properties.Columns = 1
        Me.BRadioGroupSposobEvidencieOsvedceni.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("BRadioGroupSposobEvidencieOsvedceni.Properties.Items"), Object), resources.GetString("BRadioGroupSposobEvidencieOsvedceni.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("BRadioGroupSposobEvidencieOsvedceni.Properties.Items2"), Object), resources.GetString("BRadioGroupSposobEvidencieOsvedceni.Properties.Items3")), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("BRadioGroupSposobEvidencieOsvedceni.Properties.Items4"), Object), resources.GetString("BRadioGroupSposobEvidencieOsvedceni.Properties.Items5"))})
        Me.BRadioGroupSposobEvidencieOsvedceni.StyleController = Me.BLayoutControl1
        '
        'txtOsvedceniaNotifikaciaKopia
        '
        Me.txtOsvedceniaNotifikaciaKopia.EnterIndex = 0
        Me.txtOsvedceniaNotifikaciaKopia.EnterMoveNextControl = True
        Me.txtOsvedceniaNotifikaciaKopia.EnterStop = False
        Me.txtOsvedceniaNotifikaciaKopia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.txtOsvedceniaNotifikaciaKopia, "txtOsvedceniaNotifikaciaKopia")
        Me.txtOsvedceniaNotifikaciaKopia.Name = "txtOsvedceniaNotifikaciaKopia"
        Me.txtOsvedceniaNotifikaciaKopia.NoUpAndDown = True
        Me.txtOsvedceniaNotifikaciaKopia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("txtOsvedceniaNotifikaciaKopia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.txtOsvedceniaNotifikaciaKopia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtOsvedceniaNotifikaciaKopia.ReadOnlyKeepNormalColors = True
        Me.txtOsvedceniaNotifikaciaKopia.StyleController = Me.BLayoutControl1
        '
        'BCalcEditOsvedceniaNotifPocDniPred
        '
        Me.BCalcEditOsvedceniaNotifPocDniPred.AllowDrop = True
        Me.BCalcEditOsvedceniaNotifPocDniPred.EnterIndex = 0
        Me.BCalcEditOsvedceniaNotifPocDniPred.EnterMoveNextControl = True
        Me.BCalcEditOsvedceniaNotifPocDniPred.EnterStop = False
        Me.BCalcEditOsvedceniaNotifPocDniPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditOsvedceniaNotifPocDniPred, "BCalcEditOsvedceniaNotifPocDniPred")
        Me.BCalcEditOsvedceniaNotifPocDniPred.Name = "BCalcEditOsvedceniaNotifPocDniPred"
        Me.BCalcEditOsvedceniaNotifPocDniPred.NemenitDisabledColor = False
        Me.BCalcEditOsvedceniaNotifPocDniPred.NezobrazovatKalkulacku = True
        Me.BCalcEditOsvedceniaNotifPocDniPred.NezobrazovatNulu = False
        Me.BCalcEditOsvedceniaNotifPocDniPred.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOsvedceniaNotifPocDniPred.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditOsvedceniaNotifPocDniPred.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditOsvedceniaNotifPocDniPred.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditOsvedceniaNotifPocDniPred.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditOsvedceniaNotifPocDniPred.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditOsvedceniaNotifPocDniPred.Properties.Mask.EditMask = resources.GetString("BCalcEditOsvedceniaNotifPocDniPred.Properties.Mask.EditMask")
        Me.BCalcEditOsvedceniaNotifPocDniPred.Properties.Precision = 2
        Me.BCalcEditOsvedceniaNotifPocDniPred.StyleController = Me.BLayoutControl1
        Me.BCalcEditOsvedceniaNotifPocDniPred.ZobrazovatNulyZaDesCiarkou = False
        '
        'chkOsvedceniaNotifikaciaDrzitel
        '
        Me.chkOsvedceniaNotifikaciaDrzitel.EnterIndex = 0
        Me.chkOsvedceniaNotifikaciaDrzitel.EnterMoveNextControl = True
        Me.chkOsvedceniaNotifikaciaDrzitel.EnterStop = False
        Me.chkOsvedceniaNotifikaciaDrzitel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkOsvedceniaNotifikaciaDrzitel, "chkOsvedceniaNotifikaciaDrzitel")
        Me.chkOsvedceniaNotifikaciaDrzitel.Name = "chkOsvedceniaNotifikaciaDrzitel"
        Me.chkOsvedceniaNotifikaciaDrzitel.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkOsvedceniaNotifikaciaDrzitel.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkOsvedceniaNotifikaciaDrzitel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkOsvedceniaNotifikaciaDrzitel.Properties.Caption = resources.GetString("chkOsvedceniaNotifikaciaDrzitel.Properties.Caption")
        Me.chkOsvedceniaNotifikaciaDrzitel.StyleController = Me.BLayoutControl1
        '
        'chkOsvedceniaNotifikacia
        '
        Me.chkOsvedceniaNotifikacia.EnterIndex = 0
        Me.chkOsvedceniaNotifikacia.EnterMoveNextControl = True
        Me.chkOsvedceniaNotifikacia.EnterStop = False
        Me.chkOsvedceniaNotifikacia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkOsvedceniaNotifikacia, "chkOsvedceniaNotifikacia")
        Me.chkOsvedceniaNotifikacia.Name = "chkOsvedceniaNotifikacia"
        Me.chkOsvedceniaNotifikacia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkOsvedceniaNotifikacia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkOsvedceniaNotifikacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkOsvedceniaNotifikacia.Properties.Caption = resources.GetString("chkOsvedceniaNotifikacia.Properties.Caption")
        Me.chkOsvedceniaNotifikacia.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlGroup2, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 320)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 176)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(520, 144)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem6, Me.LayoutControlItem4, Me.LayoutControlItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(520, 113)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkOsvedceniaNotifikacia
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(314, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditOsvedceniaNotifPocDniPred
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(314, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(200, 30)
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(135, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkOsvedceniaNotifikaciaDrzitel
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(514, 29)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtOsvedceniaNotifikaciaKopia
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(309, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BRadioGroupSposobEvidencieOsvedceni
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 113)
        Me.BLayoutControlItem1.MaxSize = New System.Drawing.Size(0, 63)
        Me.BLayoutControlItem1.MinSize = New System.Drawing.Size(200, 63)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(520, 63)
        Me.BLayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(135, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditOsvedceniaNotifPocDniPred
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(398, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(116, 30)
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(51, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtOsvedceniaNotifikaciaKopia
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(257, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem7"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(257, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(52, 13)
        '
        'parVtzOsvedcenia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parVtzOsvedcenia"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BRadioGroupSposobEvidencieOsvedceni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOsvedceniaNotifikaciaKopia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOsvedceniaNotifPocDniPred.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOsvedceniaNotifikaciaDrzitel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOsvedceniaNotifikacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents chkOsvedceniaNotifikacia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkOsvedceniaNotifikaciaDrzitel As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditOsvedceniaNotifPocDniPred As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents txtOsvedceniaNotifikaciaKopia As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupSposobEvidencieOsvedceni As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
