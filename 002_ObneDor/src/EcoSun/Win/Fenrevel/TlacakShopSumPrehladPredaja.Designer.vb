Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakShopSumPrehladPredaja
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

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
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BDateEditOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditVsetkyZaznamy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TriedenieStavBlockov = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.TriedenieObdobie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.TriedenieDPK = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.NadpisTriedenia = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.NadpisStavBlockov = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.NadpisObdobie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.NadpisDKP = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLabelInfoText = New ObneDor.Fw.Win.bLabel()
        Me.layLabelInfoText = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVsetkyZaznamy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TriedenieStavBlockov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TriedenieObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TriedenieDPK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NadpisTriedenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NadpisStavBlockov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NadpisObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NadpisDKP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layLabelInfoText, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLabelInfoText)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVsetkyZaznamy)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOd)
        Me.BLayoutControl1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-691, 240, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Size = New System.Drawing.Size(641, 383)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlOd, Me.BLayoutControlItem1, Me.EmptySpaceItem2, Me.BLayoutControlDo, Me.TriedenieStavBlockov, Me.TriedenieObdobie, Me.TriedenieDPK, Me.NadpisTriedenia, Me.NadpisObdobie, Me.NadpisStavBlockov, Me.NadpisDKP, Me.layLabelInfoText})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(641, 383)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 131)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(641, 252)
        '
        'BDateEditOd
        '
        Me.BDateEditOd.EditValue = Nothing
        Me.BDateEditOd.EnterIndex = 0
        Me.BDateEditOd.EnterStop = False
        Me.BDateEditOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditOd.Location = New System.Drawing.Point(23, 55)
        Me.BDateEditOd.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.BDateEditOd.Name = "BDateEditOd"
        Me.BDateEditOd.NoUpAndDown = True
        Me.BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOd.Size = New System.Drawing.Size(101, 20)
        Me.BDateEditOd.StyleController = Me.BLayoutControl1
        Me.BDateEditOd.TabIndex = 5
        '
        'BLayoutControlOd
        '
        Me.BLayoutControlOd.Control = Me.BDateEditOd
        Me.BLayoutControlOd.Location = New System.Drawing.Point(0, 51)
        Me.BLayoutControlOd.Name = "BLayoutControlOd"
        Me.BLayoutControlOd.Size = New System.Drawing.Size(128, 28)
        Me.BLayoutControlOd.Text = "Od"
        Me.BLayoutControlOd.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlOd.TextSize = New System.Drawing.Size(14, 13)
        Me.BLayoutControlOd.TextToControlDistance = 5
        '
        'BDateEditDo
        '
        Me.BDateEditDo.EditValue = Nothing
        Me.BDateEditDo.EnterIndex = 0
        Me.BDateEditDo.EnterStop = False
        Me.BDateEditDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditDo.Location = New System.Drawing.Point(150, 55)
        Me.BDateEditDo.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.BDateEditDo.Name = "BDateEditDo"
        Me.BDateEditDo.NoUpAndDown = True
        Me.BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDo.Size = New System.Drawing.Size(102, 20)
        Me.BDateEditDo.StyleController = Me.BLayoutControl1
        Me.BDateEditDo.TabIndex = 6
        '
        'BLayoutControlDo
        '
        Me.BLayoutControlDo.Control = Me.BDateEditDo
        Me.BLayoutControlDo.Location = New System.Drawing.Point(128, 51)
        Me.BLayoutControlDo.Name = "BLayoutControlDo"
        Me.BLayoutControlDo.Size = New System.Drawing.Size(128, 28)
        Me.BLayoutControlDo.Text = "Do"
        Me.BLayoutControlDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlDo.TextSize = New System.Drawing.Size(13, 13)
        Me.BLayoutControlDo.TextToControlDistance = 5
        '
        'BCheckEditVsetkyZaznamy
        '
        Me.BCheckEditVsetkyZaznamy.EnterIndex = 0
        Me.BCheckEditVsetkyZaznamy.EnterStop = True
        Me.BCheckEditVsetkyZaznamy.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVsetkyZaznamy.Location = New System.Drawing.Point(4, 27)
        Me.BCheckEditVsetkyZaznamy.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.BCheckEditVsetkyZaznamy.Name = "BCheckEditVsetkyZaznamy"
        Me.BCheckEditVsetkyZaznamy.Properties.Caption = "Do prehľadu zobraziť všetky záznamy"
        Me.BCheckEditVsetkyZaznamy.Size = New System.Drawing.Size(633, 20)
        Me.BCheckEditVsetkyZaznamy.StyleController = Me.BLayoutControl1
        Me.BCheckEditVsetkyZaznamy.TabIndex = 7
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditVsetkyZaznamy
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 23)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(641, 28)
        Me.BLayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(256, 51)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(385, 28)
        '
        'TriedenieStavBlockov
        '
        Me.TriedenieStavBlockov.Location = New System.Drawing.Point(205, 0)
        Me.TriedenieStavBlockov.Name = "TriedenieStavBlockov"
        Me.TriedenieStavBlockov.Size = New System.Drawing.Size(137, 23)
        Me.TriedenieStavBlockov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.TriedenieStavBlockov.TextSize = New System.Drawing.Size(127, 13)
        '
        'TriedenieObdobie
        '
        Me.TriedenieObdobie.Location = New System.Drawing.Point(395, 0)
        Me.TriedenieObdobie.Name = "TriedenieObdobie"
        Me.TriedenieObdobie.Size = New System.Drawing.Size(118, 23)
        Me.TriedenieObdobie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.TriedenieObdobie.TextSize = New System.Drawing.Size(109, 13)
        '
        'TriedenieDPK
        '
        Me.TriedenieDPK.Location = New System.Drawing.Point(544, 0)
        Me.TriedenieDPK.Name = "TriedenieDPK"
        Me.TriedenieDPK.Size = New System.Drawing.Size(97, 23)
        Me.TriedenieDPK.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.TriedenieDPK.TextSize = New System.Drawing.Size(88, 13)
        '
        'NadpisTriedenia
        '
        Me.NadpisTriedenia.Location = New System.Drawing.Point(0, 0)
        Me.NadpisTriedenia.MaxSize = New System.Drawing.Size(131, 23)
        Me.NadpisTriedenia.MinSize = New System.Drawing.Size(131, 23)
        Me.NadpisTriedenia.Name = "NadpisTriedenia"
        Me.NadpisTriedenia.Size = New System.Drawing.Size(131, 23)
        Me.NadpisTriedenia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.NadpisTriedenia.Text = "Triedené podľa:"
        Me.NadpisTriedenia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.NadpisTriedenia.TextSize = New System.Drawing.Size(77, 13)
        '
        'NadpisStavBlockov
        '
        Me.NadpisStavBlockov.Location = New System.Drawing.Point(131, 0)
        Me.NadpisStavBlockov.Name = "NadpisStavBlockov"
        Me.NadpisStavBlockov.Size = New System.Drawing.Size(74, 23)
        Me.NadpisStavBlockov.Text = "Stav bločkov:"
        Me.NadpisStavBlockov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.NadpisStavBlockov.TextSize = New System.Drawing.Size(65, 13)
        '
        'NadpisObdobie
        '
        Me.NadpisObdobie.Location = New System.Drawing.Point(342, 0)
        Me.NadpisObdobie.Name = "NadpisObdobie"
        Me.NadpisObdobie.Size = New System.Drawing.Size(53, 23)
        Me.NadpisObdobie.Text = "Obdobie:"
        Me.NadpisObdobie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.NadpisObdobie.TextSize = New System.Drawing.Size(44, 13)
        '
        'NadpisDKP
        '
        Me.NadpisDKP.Location = New System.Drawing.Point(513, 0)
        Me.NadpisDKP.Name = "NadpisDKP"
        Me.NadpisDKP.Size = New System.Drawing.Size(31, 23)
        Me.NadpisDKP.Text = "DKP:"
        Me.NadpisDKP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.NadpisDKP.TextSize = New System.Drawing.Size(23, 13)
        '
        'BLabelInfoText
        '
        Me.BLabelInfoText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BLabelInfoText.Location = New System.Drawing.Point(4, 83)
        Me.BLabelInfoText.Name = "BLabelInfoText"
        Me.BLabelInfoText.Size = New System.Drawing.Size(633, 44)
        Me.BLabelInfoText.TabIndex = 8
        Me.BLabelInfoText.Text = "*Pozor, podľa toho či otvárame tlačovú zostavu cez z okna ""Predaja cez pokladňu"" al" &
    "ebo ""Prehľad predaja"" sa napočítajú buď otvorené alebo uzatvorené bločky."
        '
        'layLabelInfoText
        '
        Me.layLabelInfoText.Control = Me.BLabelInfoText
        Me.layLabelInfoText.Location = New System.Drawing.Point(0, 79)
        Me.layLabelInfoText.Name = "layLabelInfoText"
        Me.layLabelInfoText.Size = New System.Drawing.Size(641, 52)
        Me.layLabelInfoText.TextVisible = False
        '
        'TlacakShopSumPrehladPredaja
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.Name = "TlacakShopSumPrehladPredaja"
        Me.Size = New System.Drawing.Size(641, 383)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVsetkyZaznamy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TriedenieStavBlockov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TriedenieObdobie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TriedenieDPK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NadpisTriedenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NadpisStavBlockov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NadpisObdobie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NadpisDKP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layLabelInfoText, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditVsetkyZaznamy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BDateEditDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents TriedenieStavBlockov As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents TriedenieObdobie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents TriedenieDPK As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents NadpisTriedenia As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents NadpisObdobie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents NadpisDKP As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents NadpisStavBlockov As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLabelInfoText As ObneDor.Fw.Win.bLabel
    Friend WithEvents layLabelInfoText As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
