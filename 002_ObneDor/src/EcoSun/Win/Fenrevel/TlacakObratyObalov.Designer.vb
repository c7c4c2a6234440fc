Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakObratyObalov
    Inherits EcoSun.Win.TlacakEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakObratyObalov))
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EditSposobZoradenia = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EditDatumOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EditDatumDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.CheckedComboEditOrganizacie = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayoutOrganizacie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.CheckedComboEditDoprava = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayoutDoprava = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditSposobZoradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDatumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDatumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedComboEditOrganizacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutOrganizacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedComboEditDoprava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutDoprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.CheckedComboEditDoprava)
        Me.BLayoutControl1.Controls.Add(Me.CheckedComboEditOrganizacie)
        Me.BLayoutControl1.Controls.Add(Me.EditDatumDo)
        Me.BLayoutControl1.Controls.Add(Me.EditDatumOd)
        Me.BLayoutControl1.Controls.Add(Me.EditSposobZoradenia)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(648, 128, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.EmptySpaceItem2, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem1, Me.LayoutOrganizacie, Me.LayoutDoprava, Me.BEmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 251)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 132)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(400, 30)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(201, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(300, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(301, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditSposobZoradenia
        '
        Me.EditSposobZoradenia.DajLenPrezeranie = False
        Me.EditSposobZoradenia.EditValueObject = Nothing
        Me.EditSposobZoradenia.EnterIndex = 0
        Me.EditSposobZoradenia.EnterStop = False
        Me.EditSposobZoradenia.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.EditSposobZoradenia, "EditSposobZoradenia")
        Me.EditSposobZoradenia.Name = "EditSposobZoradenia"
        Me.EditSposobZoradenia.NoCriteriaAutoHodnota = False
        Me.EditSposobZoradenia.NoUpAndDown = True
        Me.EditSposobZoradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("EditSposobZoradenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.EditSposobZoradenia.StyleController = Me.BLayoutControl1
        Me.EditSposobZoradenia.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.EditSposobZoradenia
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(300, 30)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(85, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'EditDatumOd
        '
        resources.ApplyResources(Me.EditDatumOd, "EditDatumOd")
        Me.EditDatumOd.EnterIndex = 0
        Me.EditDatumOd.EnterStop = False
        Me.EditDatumOd.HodnotaAutomatickyPamatat = True
        Me.EditDatumOd.Name = "EditDatumOd"
        Me.EditDatumOd.NoUpAndDown = True
        Me.EditDatumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("EditDatumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.EditDatumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("EditDatumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.EditDatumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.EditDatumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.EditDatumOd.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.EditDatumOd
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(200, 30)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(56, 13)
        '
        'EditDatumDo
        '
        resources.ApplyResources(Me.EditDatumDo, "EditDatumDo")
        Me.EditDatumDo.EnterIndex = 0
        Me.EditDatumDo.EnterStop = False
        Me.EditDatumDo.HodnotaAutomatickyPamatat = True
        Me.EditDatumDo.Name = "EditDatumDo"
        Me.EditDatumDo.NoUpAndDown = True
        Me.EditDatumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("EditDatumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.EditDatumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("EditDatumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.EditDatumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.EditDatumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.EditDatumDo.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.EditDatumDo
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(200, 30)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(200, 30)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(56, 13)
        '
        'CheckedComboEditOrganizacie
        '
        Me.CheckedComboEditOrganizacie.EnterMoveNextControl = True
        Me.CheckedComboEditOrganizacie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.CheckedComboEditOrganizacie, "CheckedComboEditOrganizacie")
        Me.CheckedComboEditOrganizacie.Name = "CheckedComboEditOrganizacie"
        Me.CheckedComboEditOrganizacie.NoCriteriaAutoHodnota = False
        Me.CheckedComboEditOrganizacie.NoUpAndDown = False
        Me.CheckedComboEditOrganizacie.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.CheckedComboEditOrganizacie.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CheckedComboEditOrganizacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.CheckedComboEditOrganizacie.Properties.IncrementalSearch = True
        Me.CheckedComboEditOrganizacie.StyleController = Me.BLayoutControl1
        '
        'LayoutOrganizacie
        '
        Me.LayoutOrganizacie.Control = Me.CheckedComboEditOrganizacie
        Me.LayoutOrganizacie.Location = New System.Drawing.Point(0, 60)
        Me.LayoutOrganizacie.Name = "LayoutOrganizacie"
        Me.LayoutOrganizacie.Size = New System.Drawing.Size(601, 30)
        resources.ApplyResources(Me.LayoutOrganizacie, "LayoutOrganizacie")
        Me.LayoutOrganizacie.TextSize = New System.Drawing.Size(56, 13)
        '
        'CheckedComboEditDoprava
        '
        Me.CheckedComboEditDoprava.EnterMoveNextControl = True
        Me.CheckedComboEditDoprava.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.CheckedComboEditDoprava, "CheckedComboEditDoprava")
        Me.CheckedComboEditDoprava.Name = "CheckedComboEditDoprava"
        Me.CheckedComboEditDoprava.NoCriteriaAutoHodnota = False
        Me.CheckedComboEditDoprava.NoUpAndDown = False
        Me.CheckedComboEditDoprava.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.CheckedComboEditDoprava.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CheckedComboEditDoprava.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEdit2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.CheckedComboEditDoprava.Properties.IncrementalSearch = True
        Me.CheckedComboEditDoprava.StyleController = Me.BLayoutControl1
        '
        'LayoutDoprava
        '
        Me.LayoutDoprava.Control = Me.CheckedComboEditDoprava
        Me.LayoutDoprava.Location = New System.Drawing.Point(0, 90)
        Me.LayoutDoprava.Name = "LayoutDoprava"
        Me.LayoutDoprava.Size = New System.Drawing.Size(601, 30)
        resources.ApplyResources(Me.LayoutDoprava, "LayoutDoprava")
        Me.LayoutDoprava.TextSize = New System.Drawing.Size(56, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 120)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(601, 131)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'TlacakObratyObalov
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "TlacakObratyObalov"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditSposobZoradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDatumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDatumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboEditOrganizacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutOrganizacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboEditDoprava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDoprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EditSposobZoradenia As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EditDatumDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents EditDatumOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents CheckedComboEditDoprava As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents CheckedComboEditOrganizacie As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents LayoutOrganizacie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutDoprava As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
