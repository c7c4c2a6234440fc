Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakVyroba
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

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
        Me.BLookUpVyberPodavaca = New ObneDor.Fw.Win.bLookUpEdit()
        Me.VyberPodavaca = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TlacitkaVyberZGridu = New ObneDor.Fw.Win.bRadioGroupVyberZGridu()
        Me.LayoutVyberZGridu = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpVyberPodavaca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VyberPodavaca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TlacitkaVyberZGridu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutVyberZGridu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.TlacitkaVyberZGridu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpVyberPodavaca)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.VyberPodavaca, Me.EmptySpaceItem1, Me.LayoutVyberZGridu})
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'BLookUpVyberPodavaca
        '
        Me.BLookUpVyberPodavaca.DajLenPrezeranie = False
        Me.BLookUpVyberPodavaca.EditValueObject = Nothing
        Me.BLookUpVyberPodavaca.EnterIndex = 0
        Me.BLookUpVyberPodavaca.EnterStop = False
        Me.BLookUpVyberPodavaca.HodnotaAutomatickyPamatat = True
        Me.BLookUpVyberPodavaca.Location = New System.Drawing.Point(51, 68)
        Me.BLookUpVyberPodavaca.Name = "BLookUpVyberPodavaca"
        Me.BLookUpVyberPodavaca.NoCriteriaAutoHodnota = False
        Me.BLookUpVyberPodavaca.NoUpAndDown = True
        Me.BLookUpVyberPodavaca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BLookUpVyberPodavaca.Size = New System.Drawing.Size(545, 20)
        Me.BLookUpVyberPodavaca.StyleController = Me.BLayoutControl1
        Me.BLookUpVyberPodavaca.TabIndex = 4
        Me.BLookUpVyberPodavaca.VypniTriBodkyTlacitka = False
        '
        'VyberPodavaca
        '
        Me.VyberPodavaca.Control = Me.BLookUpVyberPodavaca
        Me.VyberPodavaca.Location = New System.Drawing.Point(0, 63)
        Me.VyberPodavaca.Name = "VyberPodavaca"
        Me.VyberPodavaca.Size = New System.Drawing.Size(601, 30)
        Me.VyberPodavaca.Text = "Podávač"
        Me.VyberPodavaca.TextSize = New System.Drawing.Size(41, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 93)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 290)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'TlacitkaVyberZGridu
        '
        Me.TlacitkaVyberZGridu.HodnotaAutomatickyPamatat = True
        Me.TlacitkaVyberZGridu.Location = New System.Drawing.Point(5, 5)
        Me.TlacitkaVyberZGridu.Name = "TlacitkaVyberZGridu"
        Me.TlacitkaVyberZGridu.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TlacitkaVyberZGridu.Properties.Appearance.Options.UseBackColor = True
        Me.TlacitkaVyberZGridu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TlacitkaVyberZGridu.Properties.Columns = 2
        Me.TlacitkaVyberZGridu.Size = New System.Drawing.Size(591, 53)
        Me.TlacitkaVyberZGridu.StyleController = Me.BLayoutControl1
        Me.TlacitkaVyberZGridu.TabIndex = 5
        '
        'LayoutVyberZGridu
        '
        Me.LayoutVyberZGridu.Control = Me.TlacitkaVyberZGridu
        Me.LayoutVyberZGridu.Location = New System.Drawing.Point(0, 0)
        Me.LayoutVyberZGridu.Name = "LayoutVyberZGridu"
        Me.LayoutVyberZGridu.Size = New System.Drawing.Size(601, 63)
        Me.LayoutVyberZGridu.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutVyberZGridu.TextVisible = False
        '
        'TlacakVyroba
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "TlacakVyroba"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpVyberPodavaca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VyberPodavaca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TlacitkaVyberZGridu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutVyberZGridu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLookUpVyberPodavaca As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents VyberPodavaca As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TlacitkaVyberZGridu As ObneDor.Fw.Win.bRadioGroupVyberZGridu
    Friend WithEvents LayoutVyberZGridu As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
