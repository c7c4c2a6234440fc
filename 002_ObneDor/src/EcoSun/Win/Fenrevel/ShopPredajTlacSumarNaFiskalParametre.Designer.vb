Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShopPredajTlacSumarNaFiskalParametre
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
    Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
    Me.BLookUpEditDKP = New ObneDor.Fw.Win.bLookUpEdit()
    Me.BLookUpEditTypZobrazeniaGridu = New ObneDor.Fw.Win.bLookUpEdit()
    Me.BCheckEditVsetkyZaznamy = New ObneDor.Fw.Win.bCheckEdit()
    Me.BDateEditOd = New ObneDor.Fw.Win.bDateEdit()
    Me.BDateEditDo = New ObneDor.Fw.Win.bDateEdit()
    Me.cmdTlacit = New ObneDor.Fw.Win.bSimpleButton()
    Me.cmdZrusit = New ObneDor.Fw.Win.bSimpleButton()
    Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.layDKP = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.layTypZobrazeniaGridu = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.layVsetkyZaznamy = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.layDatumOd = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.layDatumDo = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.layTlacit = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.layZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.BEmptySpaceItemDatumy = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.BEmptySpaceItemTlacidla = New ObneDor.Fw.Win.bEmptySpaceItem()
    CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControlMain.SuspendLayout()
    CType(Me.BLookUpEditDKP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLookUpEditTypZobrazeniaGridu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditVsetkyZaznamy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layDKP, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layTypZobrazeniaGridu, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layVsetkyZaznamy, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layDatumOd, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layDatumDo, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layTlacit, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BEmptySpaceItemDatumy, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BEmptySpaceItemTlacidla, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BLayoutControlMain
    '
    Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditDKP)
    Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypZobrazeniaGridu)
    Me.BLayoutControlMain.Controls.Add(Me.BCheckEditVsetkyZaznamy)
    Me.BLayoutControlMain.Controls.Add(Me.BDateEditOd)
    Me.BLayoutControlMain.Controls.Add(Me.BDateEditDo)
    Me.BLayoutControlMain.Controls.Add(Me.cmdTlacit)
    Me.BLayoutControlMain.Controls.Add(Me.cmdZrusit)
    Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
    Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
    Me.BLayoutControlMain.Name = "BLayoutControlMain"
    Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
    Me.BLayoutControlMain.Size = New System.Drawing.Size(460, 196)
    Me.BLayoutControlMain.TabIndex = 0
    Me.BLayoutControlMain.Text = "Parametre tlače"
    Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    '
    'BLookUpEditDKP
    '
    Me.BLookUpEditDKP.DajLenPrezeranie = False
    Me.BLookUpEditDKP.EditValueObject = Nothing
    Me.BLookUpEditDKP.EnterIndex = 0
    Me.BLookUpEditDKP.EnterStop = False
    Me.BLookUpEditDKP.HodnotaAutomatickyPamatat = True
    Me.BLookUpEditDKP.Location = New System.Drawing.Point(70, 12)
    Me.BLookUpEditDKP.Name = "BLookUpEditDKP"
    Me.BLookUpEditDKP.NoCriteriaAutoHodnota = False
    Me.BLookUpEditDKP.NoUpAndDown = True
    Me.BLookUpEditDKP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.BLookUpEditDKP.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nazov", "DKP")})
    Me.BLookUpEditDKP.Properties.DisplayMember = "Nazov"
    Me.BLookUpEditDKP.Properties.NullText = ""
    Me.BLookUpEditDKP.Properties.ShowHeader = False
    Me.BLookUpEditDKP.Properties.ValueMember = "Hodnota"
    Me.BLookUpEditDKP.Size = New System.Drawing.Size(378, 20)
    Me.BLookUpEditDKP.StyleController = Me.BLayoutControlMain
    Me.BLookUpEditDKP.TabIndex = 0
    Me.BLookUpEditDKP.VypniTriBodkyTlacitka = False
    '
    'BLookUpEditTypZobrazeniaGridu
    '
    Me.BLookUpEditTypZobrazeniaGridu.DajLenPrezeranie = False
    Me.BLookUpEditTypZobrazeniaGridu.EditValueObject = Nothing
    Me.BLookUpEditTypZobrazeniaGridu.EnterIndex = 0
    Me.BLookUpEditTypZobrazeniaGridu.EnterStop = False
    Me.BLookUpEditTypZobrazeniaGridu.HodnotaAutomatickyPamatat = True
    Me.BLookUpEditTypZobrazeniaGridu.Location = New System.Drawing.Point(70, 36)
    Me.BLookUpEditTypZobrazeniaGridu.Name = "BLookUpEditTypZobrazeniaGridu"
    Me.BLookUpEditTypZobrazeniaGridu.NoCriteriaAutoHodnota = False
    Me.BLookUpEditTypZobrazeniaGridu.NoUpAndDown = True
    Me.BLookUpEditTypZobrazeniaGridu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.BLookUpEditTypZobrazeniaGridu.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nazov", "Bločky")})
    Me.BLookUpEditTypZobrazeniaGridu.Properties.DisplayMember = "Nazov"
    Me.BLookUpEditTypZobrazeniaGridu.Properties.NullText = ""
    Me.BLookUpEditTypZobrazeniaGridu.Properties.ShowHeader = False
    Me.BLookUpEditTypZobrazeniaGridu.Properties.ValueMember = "Hodnota"
    Me.BLookUpEditTypZobrazeniaGridu.Size = New System.Drawing.Size(378, 20)
    Me.BLookUpEditTypZobrazeniaGridu.StyleController = Me.BLayoutControlMain
    Me.BLookUpEditTypZobrazeniaGridu.TabIndex = 1
    Me.BLookUpEditTypZobrazeniaGridu.VypniTriBodkyTlacitka = False
    '
    'BCheckEditVsetkyZaznamy
    '
    Me.BCheckEditVsetkyZaznamy.EnterIndex = 0
    Me.BCheckEditVsetkyZaznamy.EnterStop = False
    Me.BCheckEditVsetkyZaznamy.HodnotaAutomatickyPamatat = True
    Me.BCheckEditVsetkyZaznamy.Location = New System.Drawing.Point(12, 60)
    Me.BCheckEditVsetkyZaznamy.Name = "BCheckEditVsetkyZaznamy"
    Me.BCheckEditVsetkyZaznamy.Properties.Caption = "Všetky záznamy aktuálneho účtovného roka"
    Me.BCheckEditVsetkyZaznamy.Size = New System.Drawing.Size(436, 20)
    Me.BCheckEditVsetkyZaznamy.StyleController = Me.BLayoutControlMain
    Me.BCheckEditVsetkyZaznamy.TabIndex = 2
    '
    'BDateEditOd
    '
    Me.BDateEditOd.EditValue = New Date(2026, 10, 1, 0, 0, 0, 0)
    Me.BDateEditOd.EnterIndex = 0
    Me.BDateEditOd.EnterStop = False
    Me.BDateEditOd.HodnotaAutomatickyPamatat = True
    Me.BDateEditOd.Location = New System.Drawing.Point(70, 84)
    Me.BDateEditOd.Name = "BDateEditOd"
    Me.BDateEditOd.NoUpAndDown = True
    Me.BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
    Me.BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
    Me.BDateEditOd.Size = New System.Drawing.Size(378, 20)
    Me.BDateEditOd.StyleController = Me.BLayoutControlMain
    Me.BDateEditOd.TabIndex = 3
    '
    'BDateEditDo
    '
    Me.BDateEditDo.EditValue = New Date(2026, 10, 1, 0, 0, 0, 0)
    Me.BDateEditDo.EnterIndex = 0
    Me.BDateEditDo.EnterStop = False
    Me.BDateEditDo.HodnotaAutomatickyPamatat = True
    Me.BDateEditDo.Location = New System.Drawing.Point(70, 108)
    Me.BDateEditDo.Name = "BDateEditDo"
    Me.BDateEditDo.NoUpAndDown = True
    Me.BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
    Me.BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
    Me.BDateEditDo.Size = New System.Drawing.Size(378, 20)
    Me.BDateEditDo.StyleController = Me.BLayoutControlMain
    Me.BDateEditDo.TabIndex = 4
    '
    'cmdTlacit
    '
    Me.cmdTlacit.EnterIndex = 0
    Me.cmdTlacit.EnterMoveNextControl = False
    Me.cmdTlacit.EnterStop = False
    Me.cmdTlacit.Location = New System.Drawing.Point(232, 162)
    Me.cmdTlacit.Name = "cmdTlacit"
    Me.cmdTlacit.PaintDisabledAsEnabled = False
    Me.cmdTlacit.Size = New System.Drawing.Size(106, 22)
    Me.cmdTlacit.StyleController = Me.BLayoutControlMain
    Me.cmdTlacit.TabIndex = 5
    Me.cmdTlacit.Text = "Tlačiť"
    '
    'cmdZrusit
    '
    Me.cmdZrusit.CausesValidation = False
    Me.cmdZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.cmdZrusit.EnterIndex = 0
    Me.cmdZrusit.EnterMoveNextControl = False
    Me.cmdZrusit.EnterStop = False
    Me.cmdZrusit.Location = New System.Drawing.Point(342, 162)
    Me.cmdZrusit.Name = "cmdZrusit"
    Me.cmdZrusit.PaintDisabledAsEnabled = False
    Me.cmdZrusit.Size = New System.Drawing.Size(106, 22)
    Me.cmdZrusit.StyleController = Me.BLayoutControlMain
    Me.cmdZrusit.TabIndex = 6
    Me.cmdZrusit.Text = "Zrušiť"
    '
    'BLayoutControlGroupRoot
    '
    Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.BLayoutControlGroupRoot.GroupBordersVisible = False
    Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layDKP, Me.layTypZobrazeniaGridu, Me.layVsetkyZaznamy, Me.layDatumOd, Me.layDatumDo, Me.layTlacit, Me.layZrusit, Me.BEmptySpaceItemDatumy, Me.BEmptySpaceItemTlacidla})
    Me.BLayoutControlGroupRoot.Name = "BLayoutControlGroupRoot"
    Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(460, 196)
    Me.BLayoutControlGroupRoot.TextVisible = False
    '
    'layDKP
    '
    Me.layDKP.Control = Me.BLookUpEditDKP
    Me.layDKP.Location = New System.Drawing.Point(0, 0)
    Me.layDKP.Name = "layDKP"
    Me.layDKP.Size = New System.Drawing.Size(440, 24)
    Me.layDKP.Text = "DKP"
    Me.layDKP.TextSize = New System.Drawing.Size(46, 13)
    '
    'layTypZobrazeniaGridu
    '
    Me.layTypZobrazeniaGridu.Control = Me.BLookUpEditTypZobrazeniaGridu
    Me.layTypZobrazeniaGridu.Location = New System.Drawing.Point(0, 24)
    Me.layTypZobrazeniaGridu.Name = "layTypZobrazeniaGridu"
    Me.layTypZobrazeniaGridu.Size = New System.Drawing.Size(440, 24)
    Me.layTypZobrazeniaGridu.Text = "Bločky"
    Me.layTypZobrazeniaGridu.TextSize = New System.Drawing.Size(46, 13)
    '
    'layVsetkyZaznamy
    '
    Me.layVsetkyZaznamy.Control = Me.BCheckEditVsetkyZaznamy
    Me.layVsetkyZaznamy.Location = New System.Drawing.Point(0, 48)
    Me.layVsetkyZaznamy.Name = "layVsetkyZaznamy"
    Me.layVsetkyZaznamy.Size = New System.Drawing.Size(440, 24)
    Me.layVsetkyZaznamy.Text = "Všetky záznamy aktuálneho účtovného roka"
    Me.layVsetkyZaznamy.TextVisible = False
    '
    'layDatumOd
    '
    Me.layDatumOd.Control = Me.BDateEditOd
    Me.layDatumOd.Location = New System.Drawing.Point(0, 72)
    Me.layDatumOd.Name = "layDatumOd"
    Me.layDatumOd.Size = New System.Drawing.Size(440, 24)
    Me.layDatumOd.Text = "Dátum od"
    Me.layDatumOd.TextSize = New System.Drawing.Size(46, 13)
    '
    'layDatumDo
    '
    Me.layDatumDo.Control = Me.BDateEditDo
    Me.layDatumDo.Location = New System.Drawing.Point(0, 96)
    Me.layDatumDo.Name = "layDatumDo"
    Me.layDatumDo.Size = New System.Drawing.Size(440, 24)
    Me.layDatumDo.Text = "Dátum do"
    Me.layDatumDo.TextSize = New System.Drawing.Size(46, 13)
    '
    'layTlacit
    '
    Me.layTlacit.Control = Me.cmdTlacit
    Me.layTlacit.Location = New System.Drawing.Point(220, 150)
    Me.layTlacit.Name = "layTlacit"
    Me.layTlacit.Size = New System.Drawing.Size(110, 26)
    Me.layTlacit.Text = "Tlačiť"
    Me.layTlacit.TextVisible = False
    '
    'layZrusit
    '
    Me.layZrusit.Control = Me.cmdZrusit
    Me.layZrusit.Location = New System.Drawing.Point(330, 150)
    Me.layZrusit.Name = "layZrusit"
    Me.layZrusit.Size = New System.Drawing.Size(110, 26)
    Me.layZrusit.Text = "Zrušiť"
    Me.layZrusit.TextVisible = False
    '
    'BEmptySpaceItemDatumy
    '
    Me.BEmptySpaceItemDatumy.Location = New System.Drawing.Point(0, 120)
    Me.BEmptySpaceItemDatumy.Name = "BEmptySpaceItemDatumy"
    Me.BEmptySpaceItemDatumy.Size = New System.Drawing.Size(440, 30)
    '
    'BEmptySpaceItemTlacidla
    '
    Me.BEmptySpaceItemTlacidla.Location = New System.Drawing.Point(0, 150)
    Me.BEmptySpaceItemTlacidla.Name = "BEmptySpaceItemTlacidla"
    Me.BEmptySpaceItemTlacidla.Size = New System.Drawing.Size(220, 26)
    '
    'ShopPredajTlacSumarNaFiskalParametre
    '
    Me.AcceptButton = Me.cmdTlacit
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.CancelButton = Me.cmdZrusit
    Me.ClientSize = New System.Drawing.Size(460, 196)
    Me.Controls.Add(Me.BLayoutControlMain)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "ShopPredajTlacSumarNaFiskalParametre"
    Me.ShowInTaskbar = False
    Me.Text = "Sumárny prehľad predaja – nefiškálna tlač"
    CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControlMain.ResumeLayout(False)
    CType(Me.BLookUpEditDKP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLookUpEditTypZobrazeniaGridu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditVsetkyZaznamy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layDKP, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layTypZobrazeniaGridu, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layVsetkyZaznamy, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layDatumOd, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layDatumDo, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layTlacit, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layZrusit, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BEmptySpaceItemDatumy, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BEmptySpaceItemTlacidla, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
  Friend WithEvents BLayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
  Friend WithEvents BEmptySpaceItemDatumy As ObneDor.Fw.Win.bEmptySpaceItem
  Friend WithEvents BEmptySpaceItemTlacidla As ObneDor.Fw.Win.bEmptySpaceItem
  Friend WithEvents BLookUpEditDKP As ObneDor.Fw.Win.bLookUpEdit
  Friend WithEvents layDKP As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BLookUpEditTypZobrazeniaGridu As ObneDor.Fw.Win.bLookUpEdit
  Friend WithEvents layTypZobrazeniaGridu As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BCheckEditVsetkyZaznamy As ObneDor.Fw.Win.bCheckEdit
  Friend WithEvents layVsetkyZaznamy As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BDateEditOd As ObneDor.Fw.Win.bDateEdit
  Friend WithEvents layDatumOd As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BDateEditDo As ObneDor.Fw.Win.bDateEdit
  Friend WithEvents layDatumDo As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents cmdTlacit As ObneDor.Fw.Win.bSimpleButton
  Friend WithEvents layTlacit As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents cmdZrusit As ObneDor.Fw.Win.bSimpleButton
  Friend WithEvents layZrusit As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
