Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZmenaCisloPovFA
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
        Me.SimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.SimpleButtonZrus = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BComboBoxEditRozsah = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BButtonEditExPovCislo = New ObneDor.Fw.Win.bButtonEditEx()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditRozsah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditExPovCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditExPovCislo)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditRozsah)
        Me.BLayoutControl1.Controls.Add(Me.SimpleButtonOK)
        Me.BLayoutControl1.Controls.Add(Me.SimpleButtonZrus)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(287, 143)
        Me.BLayoutControl1.TabIndex = 6
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'SimpleButtonOK
        '
        Me.SimpleButtonOK.EnterIndex = 0
        Me.SimpleButtonOK.EnterMoveNextControl = False
        Me.SimpleButtonOK.EnterStop = False
        Me.SimpleButtonOK.Location = New System.Drawing.Point(102, 109)
        Me.SimpleButtonOK.Name = "SimpleButtonOK"
        Me.SimpleButtonOK.PaintDisabledAsEnabled = False
        Me.SimpleButtonOK.Size = New System.Drawing.Size(84, 22)
        Me.SimpleButtonOK.StyleController = Me.BLayoutControl1
        Me.SimpleButtonOK.TabIndex = 2
        Me.SimpleButtonOK.Text = "OK"
        '
        'SimpleButtonZrus
        '
        Me.SimpleButtonZrus.EnterIndex = 0
        Me.SimpleButtonZrus.EnterMoveNextControl = False
        Me.SimpleButtonZrus.EnterStop = False
        Me.SimpleButtonZrus.Location = New System.Drawing.Point(190, 109)
        Me.SimpleButtonZrus.Name = "SimpleButtonZrus"
        Me.SimpleButtonZrus.PaintDisabledAsEnabled = False
        Me.SimpleButtonZrus.Size = New System.Drawing.Size(85, 22)
        Me.SimpleButtonZrus.StyleController = Me.BLayoutControl1
        Me.SimpleButtonZrus.TabIndex = 2
        Me.SimpleButtonZrus.Text = "Zruš"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItem4, Me.LayoutControlItem1, Me.EmptySpaceItem2, Me.BLayoutControlItem2, Me.BLayoutControlItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(287, 143)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 97)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(90, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.SimpleButtonOK
        Me.LayoutControlItem4.Location = New System.Drawing.Point(90, 97)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(88, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.SimpleButtonZrus
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(178, 97)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(89, 26)
        Me.LayoutControlItem1.Text = "LayoutControlItem4"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(267, 49)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BComboBoxEditRozsah
        '
        Me.BComboBoxEditRozsah.EditValue = "Na všetkých položkách"
        Me.BComboBoxEditRozsah.EnterIndex = 0
        Me.BComboBoxEditRozsah.EnterStop = False
        Me.BComboBoxEditRozsah.HodnotaAutomatickyPamatat = True
        Me.BComboBoxEditRozsah.Location = New System.Drawing.Point(116, 36)
        Me.BComboBoxEditRozsah.Name = "BComboBoxEditRozsah"
        Me.BComboBoxEditRozsah.NoUpAndDown = False
        Me.BComboBoxEditRozsah.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditRozsah.Properties.Items.AddRange(New Object() {"Na všetkých položkách", "Na vybraných položkách"})
        Me.BComboBoxEditRozsah.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BComboBoxEditRozsah.Size = New System.Drawing.Size(159, 20)
        Me.BComboBoxEditRozsah.StyleController = Me.BLayoutControl1
        Me.BComboBoxEditRozsah.TabIndex = 7
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BComboBoxEditRozsah
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(267, 24)
        Me.BLayoutControlItem2.Text = "Rozsah"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(99, 13)
        '
        'BButtonEditExPovCislo
        '
        Me.BButtonEditExPovCislo.EnterIndex = 0
        Me.BButtonEditExPovCislo.EnterStop = False
        Me.BButtonEditExPovCislo.HodnotaAutomatickyPamatat = False
        Me.BButtonEditExPovCislo.Location = New System.Drawing.Point(116, 12)
        Me.BButtonEditExPovCislo.Name = "BButtonEditExPovCislo"
        Me.BButtonEditExPovCislo.NoUpAndDown = True
        Me.BButtonEditExPovCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditExPovCislo.Size = New System.Drawing.Size(159, 20)
        Me.BButtonEditExPovCislo.StyleController = Me.BLayoutControl1
        Me.BButtonEditExPovCislo.TabIndex = 8
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BButtonEditExPovCislo
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(267, 24)
        Me.BLayoutControlItem3.Text = "Číslo pôvodnej PDFA"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(99, 13)
        '
        'ZmenaCisloPovFA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(287, 143)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "ZmenaCisloPovFA"
        Me.Text = "Zmena skladu"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditRozsah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditExPovCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SimpleButtonOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleButtonZrus As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BComboBoxEditRozsah As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditExPovCislo As ObneDor.Fw.Win.bButtonEditEx
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
