Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDlPaletaPol
    Inherits Fw.Win._frmEditDetail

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
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLookUpEditPolozka = New ObneDor.Fw.Win.bLookUpEdit()
        Me.layBLookUpEditPolozka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditMnozstvo = New ObneDor.Fw.Win.bCalcEdit()
        Me.layBCalcEditMnozstvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditZostatok = New ObneDor.Fw.Win.bTextEdit()
        Me.layBTextEditZostatok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditZostatokDokladu = New ObneDor.Fw.Win.bTextEdit()
        Me.layBTextEditZostatokDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPolozka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBLookUpEditPolozka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBCalcEditMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZostatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBTextEditZostatok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZostatokDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBTextEditZostatokDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 140)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(600, 44)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPolozka)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMnozstvo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZostatok)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZostatokDokladu)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(600, 116)
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Name = "Root"
        Me.Root.TextVisible = False
        Me.Root.Size = New System.Drawing.Size(600, 116)
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layBLookUpEditPolozka, Me.layBCalcEditMnozstvo, Me.layBTextEditZostatok, Me.layBTextEditZostatokDokladu})
        '
        'BLookUpEditPolozka
        '
        Me.BLookUpEditPolozka.Name = "BLookUpEditPolozka"
        Me.BLookUpEditPolozka.Location = New System.Drawing.Point(190, 12)
        Me.BLookUpEditPolozka.Size = New System.Drawing.Size(398, 20)
        Me.BLookUpEditPolozka.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPolozka.TabIndex = 0
        '
        'layBLookUpEditPolozka
        '
        Me.layBLookUpEditPolozka.Control = Me.BLookUpEditPolozka
        Me.layBLookUpEditPolozka.Name = "layBLookUpEditPolozka"
        Me.layBLookUpEditPolozka.Location = New System.Drawing.Point(0, 0)
        Me.layBLookUpEditPolozka.Size = New System.Drawing.Size(580, 24)
        Me.layBLookUpEditPolozka.Text = "Položka dokladu"
        Me.layBLookUpEditPolozka.TextSize = New System.Drawing.Size(170, 13)
        Me.BLookUpEditPolozka.Properties.NullText = ""
        Me.BLookUpEditPolozka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'BCalcEditMnozstvo
        '
        Me.BCalcEditMnozstvo.Name = "BCalcEditMnozstvo"
        Me.BCalcEditMnozstvo.Location = New System.Drawing.Point(190, 36)
        Me.BCalcEditMnozstvo.Size = New System.Drawing.Size(398, 20)
        Me.BCalcEditMnozstvo.StyleController = Me.BLayoutControl1
        Me.BCalcEditMnozstvo.TabIndex = 1
        Me.BCalcEditMnozstvo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph) With {.Caption = "Max", .Tag = "Max", .Width = 42, .IsDefaultButton = False, .Enabled = False, .ToolTip = "Vyplniť maximálne množstvo, ktoré možno priradiť na túto paletu."}})
        '
        'layBCalcEditMnozstvo
        '
        Me.layBCalcEditMnozstvo.Control = Me.BCalcEditMnozstvo
        Me.layBCalcEditMnozstvo.Name = "layBCalcEditMnozstvo"
        Me.layBCalcEditMnozstvo.Location = New System.Drawing.Point(0, 24)
        Me.layBCalcEditMnozstvo.Size = New System.Drawing.Size(580, 24)
        Me.layBCalcEditMnozstvo.Text = "Množstvo v základnej MJ"
        Me.layBCalcEditMnozstvo.TextSize = New System.Drawing.Size(170, 13)
        '
        'BTextEditZostatok
        '
        Me.BTextEditZostatok.Name = "BTextEditZostatok"
        Me.BTextEditZostatok.Location = New System.Drawing.Point(190, 60)
        Me.BTextEditZostatok.Size = New System.Drawing.Size(398, 20)
        Me.BTextEditZostatok.StyleController = Me.BLayoutControl1
        Me.BTextEditZostatok.TabIndex = 2
        '
        'layBTextEditZostatok
        '
        Me.layBTextEditZostatok.Control = Me.BTextEditZostatok
        Me.layBTextEditZostatok.Name = "layBTextEditZostatok"
        Me.layBTextEditZostatok.Location = New System.Drawing.Point(0, 48)
        Me.layBTextEditZostatok.Size = New System.Drawing.Size(580, 24)
        Me.layBTextEditZostatok.Text = "Možno priradiť na paletu"
        Me.layBTextEditZostatok.TextSize = New System.Drawing.Size(170, 13)
        Me.BTextEditZostatok.Properties.ReadOnly = True
        Me.BTextEditZostatok.TabStop = False
        '
        'BTextEditZostatokDokladu
        '
        Me.BTextEditZostatokDokladu.Name = "BTextEditZostatokDokladu"
        Me.BTextEditZostatokDokladu.Location = New System.Drawing.Point(190, 84)
        Me.BTextEditZostatokDokladu.Size = New System.Drawing.Size(398, 20)
        Me.BTextEditZostatokDokladu.StyleController = Me.BLayoutControl1
        Me.BTextEditZostatokDokladu.TabIndex = 3
        Me.BTextEditZostatokDokladu.Properties.ReadOnly = True
        Me.BTextEditZostatokDokladu.TabStop = False
        '
        'layBTextEditZostatokDokladu
        '
        Me.layBTextEditZostatokDokladu.Control = Me.BTextEditZostatokDokladu
        Me.layBTextEditZostatokDokladu.Name = "layBTextEditZostatokDokladu"
        Me.layBTextEditZostatokDokladu.Location = New System.Drawing.Point(0, 72)
        Me.layBTextEditZostatokDokladu.Size = New System.Drawing.Size(580, 24)
        Me.layBTextEditZostatokDokladu.Text = "Zostáva zaradiť z dokladu"
        Me.layBTextEditZostatokDokladu.TextSize = New System.Drawing.Size(170, 13)
        '
        'EditDlPaletaPol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 184)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDlPaletaPol"
        Me.Text = "Obsah palety"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPolozka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBLookUpEditPolozka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBCalcEditMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZostatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBTextEditZostatok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZostatokDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBTextEditZostatokDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditPolozka As Fw.Win.bLookUpEdit
    Friend WithEvents layBLookUpEditPolozka As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditMnozstvo As Fw.Win.bCalcEdit
    Friend WithEvents layBCalcEditMnozstvo As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditZostatok As Fw.Win.bTextEdit
    Friend WithEvents layBTextEditZostatok As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditZostatokDokladu As Fw.Win.bTextEdit
    Friend WithEvents layBTextEditZostatokDokladu As Fw.Win.bLayoutControlItem
End Class
End Namespace
