Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormVyrobokPalety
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
        Me.BLayoutControlVyrobok = New ObneDor.Fw.Win.bLayoutControl()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItemTlacidla = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLookUpEditVyrobok = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditZdroj = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BSpinEditMnozstvo = New ObneDor.Fw.Win.bSpinEdit()
        Me.BMemoEditInfo = New ObneDor.Fw.Win.bMemoEdit()
        Me.BMemoEditChyba = New ObneDor.Fw.Win.bMemoEdit()
        Me.BSimpleButtonPridat = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.lcVyrobok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcZdroj = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcMnozstvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcInfo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcChyba = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcPridat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlVyrobok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemTlacidla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcVyrobok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcZdroj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcChyba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcPridat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditVyrobok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZdroj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditInfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditChyba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlVyrobok.SuspendLayout()
        Me.SuspendLayout()
        '
        'BLayoutControlVyrobok
        '
        Me.BLayoutControlVyrobok.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlVyrobok.Root = Me.Root
        Me.BLayoutControlVyrobok.Name = "BLayoutControlVyrobok"
        Me.BLayoutControlVyrobok.Size = New System.Drawing.Size(620, 240)
        Me.BLayoutControlVyrobok.Controls.Add(Me.BLookUpEditVyrobok)
        Me.BLayoutControlVyrobok.Controls.Add(Me.BLookUpEditZdroj)
        Me.BLayoutControlVyrobok.Controls.Add(Me.BSpinEditMnozstvo)
        Me.BLayoutControlVyrobok.Controls.Add(Me.BMemoEditInfo)
        Me.BLayoutControlVyrobok.Controls.Add(Me.BMemoEditChyba)
        Me.BLayoutControlVyrobok.Controls.Add(Me.BSimpleButtonPridat)
        Me.BLayoutControlVyrobok.Controls.Add(Me.BSimpleButtonZrusit)
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(620, 240)
        Me.Root.TextVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcVyrobok, Me.lcZdroj, Me.lcMnozstvo, Me.lcInfo, Me.lcChyba, Me.lcPridat, Me.lcZrusit, Me.EmptySpaceItemTlacidla})
        '
        'EmptySpaceItemTlacidla
        '
        Me.EmptySpaceItemTlacidla.AllowHotTrack = False
        Me.EmptySpaceItemTlacidla.Location = New System.Drawing.Point(0, 180)
        Me.EmptySpaceItemTlacidla.Size = New System.Drawing.Size(296, 36)
        '
        'BLookUpEditVyrobok
        '
        Me.BLookUpEditVyrobok.Name = "BLookUpEditVyrobok"
        Me.BLookUpEditVyrobok.TabIndex = 0
        Me.BLookUpEditVyrobok.StyleController = Me.BLayoutControlVyrobok
        Me.BLookUpEditVyrobok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditVyrobok.Properties.ValueMember = "Id"
        Me.BLookUpEditVyrobok.Properties.DisplayMember = "NazovVyberu"
        Me.BLookUpEditVyrobok.Properties.NullText = "Vyberte výrobok"
        Me.BLookUpEditVyrobok.Properties.ShowHeader = False
        Me.BLookUpEditVyrobok.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("NazovVyberu", "Výrobok"))
        Me.BLookUpEditVyrobok.Properties.PopupWidth = 560
        '
        'BLookUpEditZdroj
        '
        Me.BLookUpEditZdroj.Name = "BLookUpEditZdroj"
        Me.BLookUpEditZdroj.TabIndex = 1
        Me.BLookUpEditZdroj.StyleController = Me.BLayoutControlVyrobok
        Me.BLookUpEditZdroj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditZdroj.Properties.ValueMember = "Id"
        Me.BLookUpEditZdroj.Properties.DisplayMember = "Popis"
        Me.BLookUpEditZdroj.Properties.NullText = "Vyberte zdroj množstva"
        Me.BLookUpEditZdroj.Properties.ShowHeader = False
        Me.BLookUpEditZdroj.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Popis", "Zdroj"))
        Me.BLookUpEditZdroj.Properties.PopupWidth = 460
        '
        'BSpinEditMnozstvo
        '
        Me.BSpinEditMnozstvo.Name = "BSpinEditMnozstvo"
        Me.BSpinEditMnozstvo.TabIndex = 2
        Me.BSpinEditMnozstvo.StyleController = Me.BLayoutControlVyrobok
        Me.BSpinEditMnozstvo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditMnozstvo.Properties.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditMnozstvo.Properties.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.BSpinEditMnozstvo.Properties.IsFloatValue = True
        Me.BSpinEditMnozstvo.Properties.EditMask = "n3"
        '
        'BMemoEditInfo
        '
        Me.BMemoEditInfo.Name = "BMemoEditInfo"
        Me.BMemoEditInfo.TabIndex = 3
        Me.BMemoEditInfo.StyleController = Me.BLayoutControlVyrobok
        Me.BMemoEditInfo.Properties.ReadOnly = True
        Me.BMemoEditInfo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BMemoEditInfo.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.BMemoEditInfo.TabStop = False
        '
        'BMemoEditChyba
        '
        Me.BMemoEditChyba.Name = "BMemoEditChyba"
        Me.BMemoEditChyba.TabIndex = 4
        Me.BMemoEditChyba.StyleController = Me.BLayoutControlVyrobok
        Me.BMemoEditChyba.Properties.ReadOnly = True
        Me.BMemoEditChyba.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BMemoEditChyba.Properties.Appearance.ForeColor = System.Drawing.Color.Firebrick
        Me.BMemoEditChyba.Properties.Appearance.Options.UseForeColor = True
        Me.BMemoEditChyba.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.BMemoEditChyba.TabStop = False
        '
        'BSimpleButtonPridat
        '
        Me.BSimpleButtonPridat.Name = "BSimpleButtonPridat"
        Me.BSimpleButtonPridat.TabIndex = 5
        Me.BSimpleButtonPridat.StyleController = Me.BLayoutControlVyrobok
        Me.BSimpleButtonPridat.Text = "Pridať"
        Me.BSimpleButtonPridat.Enabled = False
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.TabIndex = 6
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlVyrobok
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'lcVyrobok
        '
        Me.lcVyrobok.Control = Me.BLookUpEditVyrobok
        Me.lcVyrobok.Name = "lcVyrobok"
        Me.lcVyrobok.Location = New System.Drawing.Point(0, 0)
        Me.lcVyrobok.Size = New System.Drawing.Size(596, 30)
        Me.lcVyrobok.Text = "Výrobok"
        Me.lcVyrobok.TextSize = New System.Drawing.Size(100, 13)
        '
        'lcZdroj
        '
        Me.lcZdroj.Control = Me.BLookUpEditZdroj
        Me.lcZdroj.Name = "lcZdroj"
        Me.lcZdroj.Location = New System.Drawing.Point(0, 30)
        Me.lcZdroj.Size = New System.Drawing.Size(596, 30)
        Me.lcZdroj.Text = "Zdroj množstva"
        Me.lcZdroj.TextSize = New System.Drawing.Size(100, 13)
        '
        'lcMnozstvo
        '
        Me.lcMnozstvo.Control = Me.BSpinEditMnozstvo
        Me.lcMnozstvo.Name = "lcMnozstvo"
        Me.lcMnozstvo.Location = New System.Drawing.Point(0, 60)
        Me.lcMnozstvo.Size = New System.Drawing.Size(596, 30)
        Me.lcMnozstvo.Text = "Pridať množstvo"
        Me.lcMnozstvo.TextSize = New System.Drawing.Size(100, 13)
        '
        'lcInfo
        '
        Me.lcInfo.Control = Me.BMemoEditInfo
        Me.lcInfo.Name = "lcInfo"
        Me.lcInfo.Location = New System.Drawing.Point(0, 90)
        Me.lcInfo.Size = New System.Drawing.Size(596, 40)
        Me.lcInfo.TextVisible = False
        '
        'lcChyba
        '
        Me.lcChyba.Control = Me.BMemoEditChyba
        Me.lcChyba.Name = "lcChyba"
        Me.lcChyba.Location = New System.Drawing.Point(0, 130)
        Me.lcChyba.Size = New System.Drawing.Size(596, 50)
        Me.lcChyba.TextVisible = False
        '
        'lcPridat
        '
        Me.lcPridat.Control = Me.BSimpleButtonPridat
        Me.lcPridat.Name = "lcPridat"
        Me.lcPridat.Location = New System.Drawing.Point(296, 180)
        Me.lcPridat.Size = New System.Drawing.Size(150, 36)
        Me.lcPridat.TextVisible = False
        '
        'lcZrusit
        '
        Me.lcZrusit.Control = Me.BSimpleButtonZrusit
        Me.lcZrusit.Name = "lcZrusit"
        Me.lcZrusit.Location = New System.Drawing.Point(446, 180)
        Me.lcZrusit.Size = New System.Drawing.Size(150, 36)
        Me.lcZrusit.TextVisible = False
        '
        'FormVyrobokPalety
        '
        Me.AcceptButton = Me.BSimpleButtonPridat
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 240)
        Me.Controls.Add(Me.BLayoutControlVyrobok)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormVyrobokPalety"
        Me.NenacitavajUlozeneHodnoty = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Pridať výrobok na paletu"
        CType(Me.BLayoutControlVyrobok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemTlacidla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcVyrobok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcZdroj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcChyba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcPridat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditVyrobok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZdroj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditInfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditChyba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlVyrobok.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlVyrobok As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItemTlacidla As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditVyrobok As Fw.Win.bLookUpEdit
    Friend WithEvents BLookUpEditZdroj As Fw.Win.bLookUpEdit
    Friend WithEvents BSpinEditMnozstvo As Fw.Win.bSpinEdit
    Friend WithEvents BMemoEditInfo As Fw.Win.bMemoEdit
    Friend WithEvents BMemoEditChyba As Fw.Win.bMemoEdit
    Friend WithEvents BSimpleButtonPridat As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents lcVyrobok As Fw.Win.bLayoutControlItem
    Friend WithEvents lcZdroj As Fw.Win.bLayoutControlItem
    Friend WithEvents lcMnozstvo As Fw.Win.bLayoutControlItem
    Friend WithEvents lcInfo As Fw.Win.bLayoutControlItem
    Friend WithEvents lcChyba As Fw.Win.bLayoutControlItem
    Friend WithEvents lcPridat As Fw.Win.bLayoutControlItem
    Friend WithEvents lcZrusit As Fw.Win.bLayoutControlItem

End Class
End Namespace
