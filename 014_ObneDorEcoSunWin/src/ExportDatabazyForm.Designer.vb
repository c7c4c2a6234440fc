<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportDatabazyForm
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExportDatabazyForm))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.TableClonning = New ObneDor.Fw.Win.bLabelControl()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonExport = New ObneDor.Fw.Win.bSimpleButton()
        Me.ProgressBarMain = New DevExpress.XtraEditors.ProgressBarControl()
        Me.RemindTimeLabel = New ObneDor.Fw.Win.bLabelControl()
        Me.ProgressBar1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.Label1 = New ObneDor.Fw.Win.bLabelControl()
        Me.BLookUpEditTD = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckEditDuplicitneCisloFA = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNeexportovatRocne = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNerobitKonverziu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditOdstranitDeleted = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditExportovatStlpce = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditExportovatAuditlog = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckedComboBoxEditRoky = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layVyberRokov = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.grpPriebeh = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.ProgressBarMain.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDuplicitneCisloFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNeexportovatRocne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNerobitKonverziu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOdstranitDeleted.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditExportovatStlpce.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditExportovatAuditlog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditRoky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVyberRokov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPriebeh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableClonning
        '
        Me.TableClonning.FontAutoSize = False
        resources.ApplyResources(Me.TableClonning, "TableClonning")
        Me.TableClonning.Name = "TableClonning"
        Me.TableClonning.StyleController = Me.BLayoutControl1
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonExport)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDuplicitneCisloFA)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeexportovatRocne)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNerobitKonverziu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOdstranitDeleted)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditExportovatStlpce)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditExportovatAuditlog)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditRoky)
        Me.BLayoutControl1.Controls.Add(Me.ProgressBarMain)
        Me.BLayoutControl1.Controls.Add(Me.RemindTimeLabel)
        Me.BLayoutControl1.Controls.Add(Me.ProgressBar1)
        Me.BLayoutControl1.Controls.Add(Me.Label1)
        Me.BLayoutControl1.Controls.Add(Me.TableClonning)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTD)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(119, 486, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BSimpleButtonExport
        '
        Me.BSimpleButtonExport.EnterIndex = 0
        Me.BSimpleButtonExport.EnterMoveNextControl = False
        Me.BSimpleButtonExport.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonExport, "BSimpleButtonExport")
        Me.BSimpleButtonExport.Name = "BSimpleButtonExport"
        Me.BSimpleButtonExport.PaintDisabledAsEnabled = False
        Me.BSimpleButtonExport.StyleController = Me.BLayoutControl1
        '
        'ProgressBarMain
        '
        resources.ApplyResources(Me.ProgressBarMain, "ProgressBarMain")
        Me.ProgressBarMain.Name = "ProgressBarMain"
        Me.ProgressBarMain.ShowProgressInTaskBar = True
        Me.ProgressBarMain.StyleController = Me.BLayoutControl1
        '
        'RemindTimeLabel
        '
        resources.ApplyResources(Me.RemindTimeLabel, "RemindTimeLabel")
        Me.RemindTimeLabel.FontAutoSize = False
        Me.RemindTimeLabel.Name = "RemindTimeLabel"
        Me.RemindTimeLabel.StyleController = Me.BLayoutControl1
        '
        'ProgressBar1
        '
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.StyleController = Me.BLayoutControl1
        '
        'Label1
        '
        Me.Label1.FontAutoSize = False
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        Me.Label1.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditTD
        '
        resources.ApplyResources(Me.BLookUpEditTD, "BLookUpEditTD")
        Me.BLookUpEditTD.DajLenPrezeranie = False
        Me.BLookUpEditTD.EditValueObject = Nothing
        Me.BLookUpEditTD.EnterIndex = 0
        Me.BLookUpEditTD.EnterMoveNextControl = True
        Me.BLookUpEditTD.EnterStop = False
        Me.BLookUpEditTD.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditTD.Name = "BLookUpEditTD"
        Me.BLookUpEditTD.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTD.NoUpAndDown = True
        Me.BLookUpEditTD.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTD.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditTD.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTD.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditTD.Properties.Buttons2"), CType(resources.GetObject("BLookUpEditTD.Properties.Buttons3"), Integer), CType(resources.GetObject("BLookUpEditTD.Properties.Buttons4"), Boolean), CType(resources.GetObject("BLookUpEditTD.Properties.Buttons5"), Boolean), CType(resources.GetObject("BLookUpEditTD.Properties.Buttons6"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BLookUpEditTD.Properties.Buttons7"), resources.GetObject("BLookUpEditTD.Properties.Buttons8"), CType(resources.GetObject("BLookUpEditTD.Properties.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditTD.Properties.Buttons10"), DevExpress.Utils.ToolTipAnchor))})
        Me.BLookUpEditTD.Properties.NullText = resources.GetString("BLookUpEditTD.Properties.NullText")
        Me.BLookUpEditTD.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTD.VypniTriBodkyTlacitka = False
        '
        'BCheckEditDuplicitneCisloFA
        '
        Me.BCheckEditDuplicitneCisloFA.EnterIndex = 0
        Me.BCheckEditDuplicitneCisloFA.EnterStop = False
        Me.BCheckEditDuplicitneCisloFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDuplicitneCisloFA, "BCheckEditDuplicitneCisloFA")
        Me.BCheckEditDuplicitneCisloFA.Name = "BCheckEditDuplicitneCisloFA"
        Me.BCheckEditDuplicitneCisloFA.Properties.Caption = resources.GetString("BCheckEditDuplicitneCisloFA.Properties.Caption")
        Me.BCheckEditDuplicitneCisloFA.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNeexportovatRocne
        '
        Me.BCheckEditNeexportovatRocne.EnterIndex = 0
        Me.BCheckEditNeexportovatRocne.EnterStop = False
        Me.BCheckEditNeexportovatRocne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeexportovatRocne, "BCheckEditNeexportovatRocne")
        Me.BCheckEditNeexportovatRocne.Name = "BCheckEditNeexportovatRocne"
        Me.BCheckEditNeexportovatRocne.Properties.Caption = resources.GetString("BCheckEditNeexportovatRocne.Properties.Caption")
        Me.BCheckEditNeexportovatRocne.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNerobitKonverziu
        '
        Me.BCheckEditNerobitKonverziu.EnterIndex = 0
        Me.BCheckEditNerobitKonverziu.EnterStop = False
        Me.BCheckEditNerobitKonverziu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNerobitKonverziu, "BCheckEditNerobitKonverziu")
        Me.BCheckEditNerobitKonverziu.Name = "BCheckEditNerobitKonverziu"
        Me.BCheckEditNerobitKonverziu.Properties.Caption = resources.GetString("BCheckEditNerobitKonverziu.Properties.Caption")
        Me.BCheckEditNerobitKonverziu.StyleController = Me.BLayoutControl1
        '
        'BCheckEditOdstranitDeleted
        '
        Me.BCheckEditOdstranitDeleted.EnterIndex = 0
        Me.BCheckEditOdstranitDeleted.EnterStop = False
        Me.BCheckEditOdstranitDeleted.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOdstranitDeleted, "BCheckEditOdstranitDeleted")
        Me.BCheckEditOdstranitDeleted.Name = "BCheckEditOdstranitDeleted"
        Me.BCheckEditOdstranitDeleted.Properties.Caption = resources.GetString("BCheckEditOdstranitDeleted.Properties.Caption")
        Me.BCheckEditOdstranitDeleted.StyleController = Me.BLayoutControl1
        '
        'BCheckEditExportovatStlpce
        '
        resources.ApplyResources(Me.BCheckEditExportovatStlpce, "BCheckEditExportovatStlpce")
        Me.BCheckEditExportovatStlpce.EnterIndex = 0
        Me.BCheckEditExportovatStlpce.EnterStop = False
        Me.BCheckEditExportovatStlpce.HodnotaAutomatickyPamatat = False
        Me.BCheckEditExportovatStlpce.Name = "BCheckEditExportovatStlpce"
        Me.BCheckEditExportovatStlpce.Properties.Caption = resources.GetString("BCheckEditExportovatStlpce.Properties.Caption")
        Me.BCheckEditExportovatStlpce.StyleController = Me.BLayoutControl1
        '
        'BCheckEditExportovatAuditlog
        '
        resources.ApplyResources(Me.BCheckEditExportovatAuditlog, "BCheckEditExportovatAuditlog")
        Me.BCheckEditExportovatAuditlog.EnterIndex = 0
        Me.BCheckEditExportovatAuditlog.EnterStop = False
        Me.BCheckEditExportovatAuditlog.HodnotaAutomatickyPamatat = False
        Me.BCheckEditExportovatAuditlog.Name = "BCheckEditExportovatAuditlog"
        Me.BCheckEditExportovatAuditlog.Properties.Caption = resources.GetString("BCheckEditExportovatAuditlog.Properties.Caption")
        Me.BCheckEditExportovatAuditlog.StyleController = Me.BLayoutControl1
        '
        'BCheckedComboBoxEditRoky
        '
        Me.BCheckedComboBoxEditRoky.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditRoky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditRoky, "BCheckedComboBoxEditRoky")
        Me.BCheckedComboBoxEditRoky.Name = "BCheckedComboBoxEditRoky"
        Me.BCheckedComboBoxEditRoky.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditRoky.NoUpAndDown = False
        Me.BCheckedComboBoxEditRoky.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditRoky.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditRoky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditRoky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditRoky.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditRoky.Properties.NullValuePrompt = resources.GetString("BCheckedComboBoxEditRoky.Properties.NullValuePrompt")
        Me.BCheckedComboBoxEditRoky.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BEmptySpaceItem5, Me.BLayoutControlItem5, Me.BEmptySpaceItem4, Me.BTabbedGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(723, 285)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(0, 239)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(236, 26)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BSimpleButtonExport
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(236, 239)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(197, 26)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(433, 239)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(270, 26)
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup3
        Me.BTabbedGroup1.Size = New System.Drawing.Size(703, 239)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1, Me.BLayoutControlGroup3})
        '
        'BLayoutControlGroup3
        '
        Me.BLayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem8, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.BLayoutControlItem12, Me.layVyberRokov, Me.EmptySpaceItem1, Me.BLayoutControlItem13})
        Me.BLayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup3.Name = "BLayoutControlGroup3"
        Me.BLayoutControlGroup3.Size = New System.Drawing.Size(679, 192)
        resources.ApplyResources(Me.BLayoutControlGroup3, "BLayoutControlGroup3")
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCheckEditExportovatAuditlog
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(679, 24)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCheckEditExportovatStlpce
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(679, 24)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCheckEditOdstranitDeleted
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(679, 24)
        Me.BLayoutControlItem10.TextVisible = False
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCheckEditNerobitKonverziu
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(679, 24)
        Me.BLayoutControlItem11.TextVisible = False
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BCheckEditNeexportovatRocne
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(679, 24)
        Me.BLayoutControlItem12.TextVisible = False
        '
        'layVyberRokov
        '
        Me.layVyberRokov.Control = Me.BCheckedComboBoxEditRoky
        resources.ApplyResources(Me.layVyberRokov, "layVyberRokov")
        Me.layVyberRokov.Location = New System.Drawing.Point(0, 144)
        Me.layVyberRokov.Name = "layVyberRokov"
        Me.layVyberRokov.Size = New System.Drawing.Size(679, 24)
        Me.layVyberRokov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layVyberRokov.TextSize = New System.Drawing.Size(108, 13)
        Me.layVyberRokov.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 168)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(679, 24)
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BCheckEditDuplicitneCisloFA
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(679, 24)
        Me.BLayoutControlItem13.TextVisible = False
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpPriebeh, Me.LayoutControlItem1, Me.BLayoutControlItem7, Me.EmptySpaceItem2})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(679, 192)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'grpPriebeh
        '
        Me.grpPriebeh.GroupBordersVisible = False
        Me.grpPriebeh.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem6, Me.BEmptySpaceItem6, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4})
        Me.grpPriebeh.Location = New System.Drawing.Point(0, 39)
        Me.grpPriebeh.Name = "grpPriebeh"
        Me.grpPriebeh.Size = New System.Drawing.Size(679, 118)
        resources.ApplyResources(Me.grpPriebeh, "grpPriebeh")
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.Label1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(679, 17)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.ProgressBarMain
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItem6.MaxSize = New System.Drawing.Size(0, 24)
        Me.BLayoutControlItem6.MinSize = New System.Drawing.Size(60, 24)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(679, 24)
        Me.BLayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(0, 41)
        Me.BEmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 13)
        Me.BEmptySpaceItem6.MinSize = New System.Drawing.Size(10, 13)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(679, 13)
        Me.BEmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.TableClonning
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 54)
        Me.BLayoutControlItem2.MaxSize = New System.Drawing.Size(0, 23)
        Me.BLayoutControlItem2.MinSize = New System.Drawing.Size(171, 23)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(679, 23)
        Me.BLayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.ProgressBar1
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 77)
        Me.BLayoutControlItem3.MaxSize = New System.Drawing.Size(0, 24)
        Me.BLayoutControlItem3.MinSize = New System.Drawing.Size(60, 24)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(679, 24)
        Me.BLayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.RemindTimeLabel
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 101)
        Me.BLayoutControlItem4.MaxSize = New System.Drawing.Size(0, 17)
        Me.BLayoutControlItem4.MinSize = New System.Drawing.Size(16, 17)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(679, 17)
        Me.BLayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditTD
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(679, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(85, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem7.MaxSize = New System.Drawing.Size(0, 15)
        Me.BLayoutControlItem7.MinSize = New System.Drawing.Size(104, 15)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(679, 15)
        Me.BLayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 157)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(679, 35)
        '
        'LayoutControlItem5
        '
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(11, 10)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(288, 32)
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(93, 13)
        Me.LayoutControlItem5.TextToControlDistance = 0
        '
        'ExportDatabazyForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExportDatabazyForm"
        Me.ShowInTaskbar = False
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.ProgressBarMain.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDuplicitneCisloFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeexportovatRocne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNerobitKonverziu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOdstranitDeleted.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExportovatStlpce.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExportovatAuditlog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditRoky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVyberRokov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPriebeh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableClonning As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditTD As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents RemindTimeLabel As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents ProgressBar1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents Label1 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BSimpleButtonExport As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents ProgressBarMain As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents BCheckEditNeexportovatRocne As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditNerobitKonverziu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditOdstranitDeleted As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditExportovatStlpce As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditExportovatAuditlog As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BTabbedGroup1 As ObneDor.Fw.Win.bTabbedGroup
    Friend WithEvents BLayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckedComboBoxEditRoky As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents layVyberRokov As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grpPriebeh As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditDuplicitneCisloFA As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
End Class
