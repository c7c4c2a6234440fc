Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormOznacenieNulovychKariet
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
    Me.BDateEditDatumPohybu = New ObneDor.Fw.Win.bDateEdit()
    Me.BCheckEditNezaradeneNaSklad = New ObneDor.Fw.Win.bCheckEdit()
    Me.BSimpleButtonZrus = New ObneDor.Fw.Win.bSimpleButton()
    Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
    Me.BCheckEditAjKatalogKarty = New ObneDor.Fw.Win.bCheckEdit()
    Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
    Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
    Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
    Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.lciAjKatalogKarty = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.lciNezaradeneNaSklad = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.lciDatumPohybu = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.esiAjKarty = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.esiIbaKatalogKarty = New DevExpress.XtraLayout.EmptySpaceItem()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControl1.SuspendLayout()
    CType(Me.BDateEditDatumPohybu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BDateEditDatumPohybu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditNezaradeneNaSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditAjKatalogKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciAjKatalogKarty, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciNezaradeneNaSklad, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciDatumPohybu, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.esiAjKarty, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.esiIbaKatalogKarty, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BLayoutControl1
    '
    Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumPohybu)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditNezaradeneNaSklad)
    Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZrus)
    Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOK)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditAjKatalogKarty)
    Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
    Me.BLayoutControl1.Margin = New System.Windows.Forms.Padding(2)
    Me.BLayoutControl1.Name = "BLayoutControl1"
    Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(945, 440, 975, 600)
    Me.BLayoutControl1.Root = Me.Root
    Me.BLayoutControl1.Size = New System.Drawing.Size(403, 193)
    Me.BLayoutControl1.TabIndex = 0
    Me.BLayoutControl1.Text = "BLayoutControl1"
    '
    'BDateEditDatumPohybu
    '
    Me.BDateEditDatumPohybu.EditValue = Nothing
    Me.BDateEditDatumPohybu.EnterIndex = 0
    Me.BDateEditDatumPohybu.EnterStop = False
    Me.BDateEditDatumPohybu.HodnotaAutomatickyPamatat = False
    Me.BDateEditDatumPohybu.Location = New System.Drawing.Point(212, 116)
    Me.BDateEditDatumPohybu.Name = "BDateEditDatumPohybu"
    Me.BDateEditDatumPohybu.NoUpAndDown = True
    Me.BDateEditDatumPohybu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.BDateEditDatumPohybu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.BDateEditDatumPohybu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
    Me.BDateEditDatumPohybu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
    Me.BDateEditDatumPohybu.Size = New System.Drawing.Size(120, 20)
    Me.BDateEditDatumPohybu.StyleController = Me.BLayoutControl1
    Me.BDateEditDatumPohybu.TabIndex = 8
    '
    'BCheckEditNezaradeneNaSklad
    '
    Me.BCheckEditNezaradeneNaSklad.EnterIndex = 0
    Me.BCheckEditNezaradeneNaSklad.EnterStop = False
    Me.BCheckEditNezaradeneNaSklad.HodnotaAutomatickyPamatat = False
    Me.BCheckEditNezaradeneNaSklad.Location = New System.Drawing.Point(12, 93)
    Me.BCheckEditNezaradeneNaSklad.Name = "BCheckEditNezaradeneNaSklad"
    Me.BCheckEditNezaradeneNaSklad.Properties.Caption = "Označiť iba katalógové karty, ktoré nie sú priradené na žiaden sklad"
    Me.BCheckEditNezaradeneNaSklad.Size = New System.Drawing.Size(348, 19)
    Me.BCheckEditNezaradeneNaSklad.StyleController = Me.BLayoutControl1
    Me.BCheckEditNezaradeneNaSklad.TabIndex = 7
    '
    'BSimpleButtonZrus
    '
    Me.BSimpleButtonZrus.EnterIndex = 0
    Me.BSimpleButtonZrus.EnterMoveNextControl = False
    Me.BSimpleButtonZrus.EnterStop = False
    Me.BSimpleButtonZrus.Location = New System.Drawing.Point(211, 159)
    Me.BSimpleButtonZrus.Margin = New System.Windows.Forms.Padding(2)
    Me.BSimpleButtonZrus.Name = "BSimpleButtonZrus"
    Me.BSimpleButtonZrus.PaintDisabledAsEnabled = False
    Me.BSimpleButtonZrus.Size = New System.Drawing.Size(87, 22)
    Me.BSimpleButtonZrus.StyleController = Me.BLayoutControl1
    Me.BSimpleButtonZrus.TabIndex = 6
    Me.BSimpleButtonZrus.Text = "Zruš"
    '
    'BSimpleButtonOK
    '
    Me.BSimpleButtonOK.EnterIndex = 0
    Me.BSimpleButtonOK.EnterMoveNextControl = False
    Me.BSimpleButtonOK.EnterStop = False
    Me.BSimpleButtonOK.Location = New System.Drawing.Point(107, 159)
    Me.BSimpleButtonOK.Margin = New System.Windows.Forms.Padding(2)
    Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
    Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
    Me.BSimpleButtonOK.Size = New System.Drawing.Size(93, 22)
    Me.BSimpleButtonOK.StyleController = Me.BLayoutControl1
    Me.BSimpleButtonOK.TabIndex = 5
    Me.BSimpleButtonOK.Text = "Pokračuj"
    '
    'BCheckEditAjKatalogKarty
    '
    Me.BCheckEditAjKatalogKarty.EnterIndex = 0
    Me.BCheckEditAjKatalogKarty.EnterStop = False
    Me.BCheckEditAjKatalogKarty.HodnotaAutomatickyPamatat = False
    Me.BCheckEditAjKatalogKarty.Location = New System.Drawing.Point(12, 70)
    Me.BCheckEditAjKatalogKarty.Margin = New System.Windows.Forms.Padding(2)
    Me.BCheckEditAjKatalogKarty.Name = "BCheckEditAjKatalogKarty"
    Me.BCheckEditAjKatalogKarty.Properties.Caption = "Súčasne označiť aj katalógové karty"
    Me.BCheckEditAjKatalogKarty.Size = New System.Drawing.Size(204, 19)
    Me.BCheckEditAjKatalogKarty.StyleController = Me.BLayoutControl1
    Me.BCheckEditAjKatalogKarty.TabIndex = 4
    '
    'Root
    '
    Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.Root.GroupBordersVisible = False
    Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem1, Me.SimpleLabelItem2, Me.SimpleLabelItem3, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.lciAjKatalogKarty, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.lciNezaradeneNaSklad, Me.lciDatumPohybu, Me.EmptySpaceItem1, Me.EmptySpaceItem7, Me.esiAjKarty, Me.esiIbaKatalogKarty})
    Me.Root.Name = "Root"
    Me.Root.Size = New System.Drawing.Size(403, 193)
    Me.Root.TextVisible = False
    '
    'SimpleLabelItem1
    '
    Me.SimpleLabelItem1.AllowHotTrack = False
    Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
    Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
    Me.SimpleLabelItem1.Size = New System.Drawing.Size(383, 17)
    Me.SimpleLabelItem1.Text = "Pokračovaním tejto voľby budú označené ""X"" skladové/katalógové karty"
    Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(346, 13)
    '
    'SimpleLabelItem2
    '
    Me.SimpleLabelItem2.AllowHotTrack = False
    Me.SimpleLabelItem2.Location = New System.Drawing.Point(22, 17)
    Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
    Me.SimpleLabelItem2.Size = New System.Drawing.Size(361, 17)
    Me.SimpleLabelItem2.Text = "- s nulovým počiatočným stavom"
    Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(346, 13)
    '
    'SimpleLabelItem3
    '
    Me.SimpleLabelItem3.AllowHotTrack = False
    Me.SimpleLabelItem3.Location = New System.Drawing.Point(22, 34)
    Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
    Me.SimpleLabelItem3.Size = New System.Drawing.Size(361, 17)
    Me.SimpleLabelItem3.Text = "- bez pohybov aj v objednávkach a v cenových ponukách/dopytoch."
    Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(346, 13)
    '
    'EmptySpaceItem2
    '
    Me.EmptySpaceItem2.AllowHotTrack = False
    Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 17)
    Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
    Me.EmptySpaceItem2.Size = New System.Drawing.Size(22, 34)
    Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem3
    '
    Me.EmptySpaceItem3.AllowHotTrack = False
    Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 51)
    Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 7)
    Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(7, 7)
    Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
    Me.EmptySpaceItem3.Size = New System.Drawing.Size(383, 7)
    Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
    '
    'lciAjKatalogKarty
    '
    Me.lciAjKatalogKarty.Control = Me.BCheckEditAjKatalogKarty
    Me.lciAjKatalogKarty.Location = New System.Drawing.Point(0, 58)
    Me.lciAjKatalogKarty.Name = "lciAjKatalogKarty"
    Me.lciAjKatalogKarty.Size = New System.Drawing.Size(208, 23)
    Me.lciAjKatalogKarty.TextSize = New System.Drawing.Size(0, 0)
    Me.lciAjKatalogKarty.TextVisible = False
    '
    'BLayoutControlItem2
    '
    Me.BLayoutControlItem2.Control = Me.BSimpleButtonOK
    Me.BLayoutControlItem2.Location = New System.Drawing.Point(95, 147)
    Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
    Me.BLayoutControlItem2.Size = New System.Drawing.Size(97, 26)
    Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem2.TextVisible = False
    '
    'BLayoutControlItem3
    '
    Me.BLayoutControlItem3.Control = Me.BSimpleButtonZrus
    Me.BLayoutControlItem3.Location = New System.Drawing.Point(199, 147)
    Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
    Me.BLayoutControlItem3.Size = New System.Drawing.Size(91, 26)
    Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem3.TextVisible = False
    '
    'EmptySpaceItem4
    '
    Me.EmptySpaceItem4.AllowHotTrack = False
    Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 147)
    Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
    Me.EmptySpaceItem4.Size = New System.Drawing.Size(95, 26)
    Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem5
    '
    Me.EmptySpaceItem5.AllowHotTrack = False
    Me.EmptySpaceItem5.Location = New System.Drawing.Point(290, 147)
    Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
    Me.EmptySpaceItem5.Size = New System.Drawing.Size(93, 26)
    Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem6
    '
    Me.EmptySpaceItem6.AllowHotTrack = False
    Me.EmptySpaceItem6.Location = New System.Drawing.Point(192, 147)
    Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(7, 0)
    Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(7, 7)
    Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
    Me.EmptySpaceItem6.Size = New System.Drawing.Size(7, 26)
    Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
    '
    'lciNezaradeneNaSklad
    '
    Me.lciNezaradeneNaSklad.Control = Me.BCheckEditNezaradeneNaSklad
    Me.lciNezaradeneNaSklad.Location = New System.Drawing.Point(0, 81)
    Me.lciNezaradeneNaSklad.Name = "lciNezaradeneNaSklad"
    Me.lciNezaradeneNaSklad.Size = New System.Drawing.Size(352, 23)
    Me.lciNezaradeneNaSklad.TextSize = New System.Drawing.Size(0, 0)
    Me.lciNezaradeneNaSklad.TextVisible = False
    '
    'lciDatumPohybu
    '
    Me.lciDatumPohybu.Control = Me.BDateEditDatumPohybu
    Me.lciDatumPohybu.Location = New System.Drawing.Point(0, 104)
    Me.lciDatumPohybu.Name = "lciDatumPohybu"
    Me.lciDatumPohybu.Size = New System.Drawing.Size(324, 24)
    Me.lciDatumPohybu.Text = "Dátum, od ktorého nebol na karte pohyb"
    Me.lciDatumPohybu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.lciDatumPohybu.TextSize = New System.Drawing.Size(195, 13)
    Me.lciDatumPohybu.TextToControlDistance = 5
    Me.lciDatumPohybu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    '
    'EmptySpaceItem1
    '
    Me.EmptySpaceItem1.AllowHotTrack = False
    Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 128)
    Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
    Me.EmptySpaceItem1.Size = New System.Drawing.Size(383, 19)
    Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem7
    '
    Me.EmptySpaceItem7.AllowHotTrack = False
    Me.EmptySpaceItem7.Location = New System.Drawing.Point(324, 104)
    Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
    Me.EmptySpaceItem7.Size = New System.Drawing.Size(59, 24)
    Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
    Me.EmptySpaceItem7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    '
    'esiAjKarty
    '
    Me.esiAjKarty.AllowHotTrack = False
    Me.esiAjKarty.Location = New System.Drawing.Point(208, 58)
    Me.esiAjKarty.Name = "esiAjKarty"
    Me.esiAjKarty.Size = New System.Drawing.Size(175, 23)
    Me.esiAjKarty.TextSize = New System.Drawing.Size(0, 0)
    '
    'esiIbaKatalogKarty
    '
    Me.esiIbaKatalogKarty.AllowHotTrack = False
    Me.esiIbaKatalogKarty.Location = New System.Drawing.Point(352, 81)
    Me.esiIbaKatalogKarty.Name = "esiIbaKatalogKarty"
    Me.esiIbaKatalogKarty.Size = New System.Drawing.Size(31, 23)
    Me.esiIbaKatalogKarty.TextSize = New System.Drawing.Size(0, 0)
    '
    'FormOznacenieNulovychKariet
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.ClientSize = New System.Drawing.Size(403, 193)
    Me.Controls.Add(Me.BLayoutControl1)
    Me.Margin = New System.Windows.Forms.Padding(2)
    Me.Name = "FormOznacenieNulovychKariet"
    Me.Text = "Označiť karty bez pohybu"
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(False)
    CType(Me.BDateEditDatumPohybu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BDateEditDatumPohybu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditNezaradeneNaSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditAjKatalogKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciAjKatalogKarty, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciNezaradeneNaSklad, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciDatumPohybu, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.esiAjKarty, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.esiIbaKatalogKarty, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
  Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
  Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
  Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
  Friend WithEvents BCheckEditAjKatalogKarty As ObneDor.Fw.Win.bCheckEdit
  Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
  Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents lciAjKatalogKarty As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BSimpleButtonZrus As ObneDor.Fw.Win.bSimpleButton
  Friend WithEvents BSimpleButtonOK As ObneDor.Fw.Win.bSimpleButton
  Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents BCheckEditNezaradeneNaSklad As ObneDor.Fw.Win.bCheckEdit
  Friend WithEvents lciNezaradeneNaSklad As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BDateEditDatumPohybu As ObneDor.Fw.Win.bDateEdit
  Friend WithEvents lciDatumPohybu As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents esiAjKarty As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents esiIbaKatalogKarty As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
