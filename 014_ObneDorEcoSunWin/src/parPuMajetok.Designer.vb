<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parPuMajetok
    Inherits _parEcoSun

    'Form nahradzuje metódu Dispose na vyčistenie zoznamu komponentov.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Nevyhnutná pre Návrhára formulárov
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: nasledovná procedúra je nevyhnutná pre návrhár formulárov
    'Môže sa upravovať pomocou Návrhára formulárov.  
    'Neupravovávajte ju pomocou editora zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPuMajetok))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditMajetok = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditUctovanieMajetku = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditZaokruhlenieUctOdpisov = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCalcEdit1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEdit2 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditMajetok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUctovanieMajetku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditZaokruhlenieUctOdpisov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEdit2)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMajetok)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUctovanieMajetku)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditZaokruhlenieUctOdpisov)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(632, 298, 272, 382)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditMajetok
        '
        Me.BCheckEditMajetok.EnterIndex = 0
        Me.BCheckEditMajetok.EnterStop = False
        Me.BCheckEditMajetok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditMajetok, "BCheckEditMajetok")
        Me.BCheckEditMajetok.Name = "BCheckEditMajetok"
        Me.BCheckEditMajetok.Properties.Caption = resources.GetString("BCheckEditMajetok.Properties.Caption")
        Me.BCheckEditMajetok.StyleController = Me.BLayoutControl1
        '
        'BCheckEditUctovanieMajetku
        '
        Me.BCheckEditUctovanieMajetku.EnterIndex = 0
        Me.BCheckEditUctovanieMajetku.EnterStop = False
        Me.BCheckEditUctovanieMajetku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUctovanieMajetku, "BCheckEditUctovanieMajetku")
        Me.BCheckEditUctovanieMajetku.Name = "BCheckEditUctovanieMajetku"
        Me.BCheckEditUctovanieMajetku.Properties.Caption = resources.GetString("BCheckEditUctovanieMajetku.Properties.Caption")
        Me.BCheckEditUctovanieMajetku.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditZaokruhlenieUctOdpisov
        '
        resources.ApplyResources(Me.BImageComboBoxEditZaokruhlenieUctOdpisov, "BImageComboBoxEditZaokruhlenieUctOdpisov")
        Me.BImageComboBoxEditZaokruhlenieUctOdpisov.EnterIndex = 0
        Me.BImageComboBoxEditZaokruhlenieUctOdpisov.EnterMoveNextControl = True
        Me.BImageComboBoxEditZaokruhlenieUctOdpisov.EnterStop = False
        Me.BImageComboBoxEditZaokruhlenieUctOdpisov.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditZaokruhlenieUctOdpisov.Name = "BImageComboBoxEditZaokruhlenieUctOdpisov"
        Me.BImageComboBoxEditZaokruhlenieUctOdpisov.NoUpAndDown = True
        Me.BImageComboBoxEditZaokruhlenieUctOdpisov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditZaokruhlenieUctOdpisov.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditZaokruhlenieUctOdpisov.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BImageComboBoxEditZaokruhlenieUctOdpisov.Properties.NullText = resources.GetString("BImageComboBoxEditZaokruhlenieUctOdpisov.Properties.NullText")
        Me.BImageComboBoxEditZaokruhlenieUctOdpisov.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditZaokruhlenieUctOdpisov.Tag = "1"
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem1, Me.EmptySpaceItem2, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.BLayoutControlItem1, Me.EmptySpaceItem3, Me.SimpleLabelItem2, Me.BEmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BEmptySpaceItem2, Me.BEmptySpaceItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 534)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(118, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 151)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(500, 363)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckEditUctovanieMajetku
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 52)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(500, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BImageComboBoxEditZaokruhlenieUctOdpisov
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(344, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(154, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(344, 76)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(156, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditMajetok
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 41)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 11)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 11)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(500, 11)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem35
        '
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(123, 16)
        '
        'LayoutControlItem1
        '
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem1.Name = "LayoutControlItem35"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(123, 16)
        '
        'LayoutControlItem2
        '
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem2.Name = "LayoutControlItem35"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(123, 16)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 110)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.OptionsPrint.AppearanceItemText.FontStyleDelta = CType(resources.GetObject("resource.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.OptionsPrint.AppearanceItemText.Options.UseFont = True
        Me.SimpleLabelItem2.OptionsPrint.AppearanceItemText.Options.UseTextOptions = True
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(285, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 100)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(500, 10)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCalcEdit1
        '
        Me.BCalcEdit1.EnterIndex = 0
        Me.BCalcEdit1.EnterStop = False
        Me.BCalcEdit1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEdit1, "BCalcEdit1")
        Me.BCalcEdit1.Name = "BCalcEdit1"
        Me.BCalcEdit1.NemenitDisabledColor = False
        Me.BCalcEdit1.NezobrazovatKalkulacku = True
        Me.BCalcEdit1.NezobrazovatNulu = False
        Me.BCalcEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEdit1.StyleController = Me.BLayoutControl1
        Me.BCalcEdit1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEdit1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 127)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(131, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(18, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'BCalcEdit2
        '
        Me.BCalcEdit2.EnterIndex = 0
        Me.BCalcEdit2.EnterStop = False
        Me.BCalcEdit2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEdit2, "BCalcEdit2")
        Me.BCalcEdit2.Name = "BCalcEdit2"
        Me.BCalcEdit2.NemenitDisabledColor = False
        Me.BCalcEdit2.NezobrazovatKalkulacku = True
        Me.BCalcEdit2.NezobrazovatNulu = False
        Me.BCalcEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEdit2.StyleController = Me.BLayoutControl1
        Me.BCalcEdit2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEdit2
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(141, 127)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(136, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(17, 13)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(131, 127)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(277, 127)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(223, 24)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'parPuMajetok
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parPuMajetok"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditMajetok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUctovanieMajetku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditZaokruhlenieUctOdpisov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem35 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditUctovanieMajetku As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditZaokruhlenieUctOdpisov As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditMajetok As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCalcEdit2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEdit1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
