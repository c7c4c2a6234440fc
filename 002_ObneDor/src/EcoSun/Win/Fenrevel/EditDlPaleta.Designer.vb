Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDlPaleta
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Me.ToolTipPalety = New DevExpress.Utils.ToolTipController(Me.components)
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BCalcEditPoradie = New ObneDor.Fw.Win.bCalcEdit()
        Me.layBCalcEditPoradie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditZdroj = New ObneDor.Fw.Win.bLookUpEdit()
        Me.layBLookUpEditZdroj = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditObal = New ObneDor.Fw.Win.bLookUpEdit()
        Me.layBLookUpEditObal = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditPoznamka = New ObneDor.Fw.Win.bTextEdit()
        Me.layBTextEditPoznamka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditNepridavatObaly = New ObneDor.Fw.Win.bCheckEdit()
        Me.layBCheckEditNepridavatObaly = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoradie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBCalcEditPoradie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZdroj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBLookUpEditZdroj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBLookUpEditObal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBTextEditPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNepridavatObaly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBCheckEditNepridavatObaly, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 164)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(600, 44)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoradie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZdroj)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditObal)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNepridavatObaly)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(600, 140)
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Name = "Root"
        Me.Root.TextVisible = False
        Me.Root.Size = New System.Drawing.Size(600, 140)
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layBCalcEditPoradie, Me.layBLookUpEditZdroj, Me.layBLookUpEditObal, Me.layBTextEditPoznamka, Me.layBCheckEditNepridavatObaly})
        '
        'BCalcEditPoradie
        '
        Me.BCalcEditPoradie.Name = "BCalcEditPoradie"
        Me.BCalcEditPoradie.Location = New System.Drawing.Point(150, 12)
        Me.BCalcEditPoradie.Size = New System.Drawing.Size(438, 20)
        Me.BCalcEditPoradie.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoradie.TabIndex = 0
        '
        'layBCalcEditPoradie
        '
        Me.layBCalcEditPoradie.Control = Me.BCalcEditPoradie
        Me.layBCalcEditPoradie.Name = "layBCalcEditPoradie"
        Me.layBCalcEditPoradie.Location = New System.Drawing.Point(0, 0)
        Me.layBCalcEditPoradie.Size = New System.Drawing.Size(580, 24)
        Me.layBCalcEditPoradie.Text = "Paleta č."
        Me.layBCalcEditPoradie.TextSize = New System.Drawing.Size(130, 13)
        '
        'BLookUpEditZdroj
        '
        Me.BLookUpEditZdroj.Name = "BLookUpEditZdroj"
        Me.BLookUpEditZdroj.Location = New System.Drawing.Point(150, 36)
        Me.BLookUpEditZdroj.Size = New System.Drawing.Size(438, 20)
        Me.BLookUpEditZdroj.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZdroj.TabIndex = 1
        '
        'layBLookUpEditZdroj
        '
        Me.layBLookUpEditZdroj.Control = Me.BLookUpEditZdroj
        Me.layBLookUpEditZdroj.Name = "layBLookUpEditZdroj"
        Me.layBLookUpEditZdroj.Location = New System.Drawing.Point(0, 24)
        Me.layBLookUpEditZdroj.Size = New System.Drawing.Size(580, 24)
        Me.layBLookUpEditZdroj.Text = "Obalová položka DL"
        Me.layBLookUpEditZdroj.TextSize = New System.Drawing.Size(130, 13)
        Me.BLookUpEditZdroj.Properties.NullText = ""
        Me.BLookUpEditZdroj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'BLookUpEditObal
        '
        Me.BLookUpEditObal.Name = "BLookUpEditObal"
        Me.BLookUpEditObal.Location = New System.Drawing.Point(150, 60)
        Me.BLookUpEditObal.Size = New System.Drawing.Size(438, 20)
        Me.BLookUpEditObal.StyleController = Me.BLayoutControl1
        Me.BLookUpEditObal.TabIndex = 2
        '
        'layBLookUpEditObal
        '
        Me.layBLookUpEditObal.Control = Me.BLookUpEditObal
        Me.layBLookUpEditObal.Name = "layBLookUpEditObal"
        Me.layBLookUpEditObal.Location = New System.Drawing.Point(0, 48)
        Me.layBLookUpEditObal.Size = New System.Drawing.Size(580, 24)
        Me.layBLookUpEditObal.Text = "Obal"
        Me.layBLookUpEditObal.TextSize = New System.Drawing.Size(130, 13)
        Me.BLookUpEditObal.Properties.NullText = ""
        Me.BLookUpEditObal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'BTextEditPoznamka
        '
        Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
        Me.BTextEditPoznamka.Location = New System.Drawing.Point(150, 84)
        Me.BTextEditPoznamka.Size = New System.Drawing.Size(438, 20)
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControl1
        Me.BTextEditPoznamka.TabIndex = 3
        '
        'layBTextEditPoznamka
        '
        Me.layBTextEditPoznamka.Control = Me.BTextEditPoznamka
        Me.layBTextEditPoznamka.Name = "layBTextEditPoznamka"
        Me.layBTextEditPoznamka.Location = New System.Drawing.Point(0, 72)
        Me.layBTextEditPoznamka.Size = New System.Drawing.Size(580, 24)
        Me.layBTextEditPoznamka.Text = "Poznámka"
        Me.layBTextEditPoznamka.TextSize = New System.Drawing.Size(130, 13)
        '
        'BCheckEditNepridavatObaly
        '
        Me.BCheckEditNepridavatObaly.ToolTipController = Me.ToolTipPalety
        Me.BCheckEditNepridavatObaly.Name = "BCheckEditNepridavatObaly"
        Me.BCheckEditNepridavatObaly.Location = New System.Drawing.Point(12, 108)
        Me.BCheckEditNepridavatObaly.Size = New System.Drawing.Size(576, 20)
        Me.BCheckEditNepridavatObaly.StyleController = Me.BLayoutControl1
        Me.BCheckEditNepridavatObaly.TabIndex = 4
        Me.BCheckEditNepridavatObaly.EditValue = True
        Me.BCheckEditNepridavatObaly.Properties.Caption = "Nepridávať obaly na doklad"
        Me.BCheckEditNepridavatObaly.ToolTip = "Predvolene vznikne iba paleta pre etiketu. Po odškrtnutí sa pri uložení ponúkne pr" & _
    "iradenie alebo doplnenie jedného obalu do DL. Už pridané obaly sa zaškrtnutím ne" & _
    "odoberajú."
        '
        'layBCheckEditNepridavatObaly
        '
        Me.layBCheckEditNepridavatObaly.Control = Me.BCheckEditNepridavatObaly
        Me.layBCheckEditNepridavatObaly.Name = "layBCheckEditNepridavatObaly"
        Me.layBCheckEditNepridavatObaly.Location = New System.Drawing.Point(0, 96)
        Me.layBCheckEditNepridavatObaly.Size = New System.Drawing.Size(580, 24)
        Me.layBCheckEditNepridavatObaly.TextVisible = False
        '
        'EditDlPaleta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 208)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDlPaleta"
        Me.Text = "Paleta dokladu"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoradie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBCalcEditPoradie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZdroj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBLookUpEditZdroj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBLookUpEditObal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBTextEditPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNepridavatObaly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBCheckEditNepridavatObaly, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditPoradie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layBCalcEditPoradie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditZdroj As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents layBLookUpEditZdroj As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditObal As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents layBLookUpEditObal As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPoznamka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents layBTextEditPoznamka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents ToolTipPalety As DevExpress.Utils.ToolTipController
    Friend WithEvents BCheckEditNepridavatObaly As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layBCheckEditNepridavatObaly As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
