<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parProOOPP
    Inherits _parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parProOOPP))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditEmailoveAdresy = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditDniPred = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditOdosielatUpozornenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemOdosielatUpozornenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlDniPred = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemEmailoveAdresy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemFTP = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemFTP1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLookUpEditTypDokladu = New ObneDor.Fw.Win.bLookUpEdit()
        Me.LayoutControlItemTypDokladu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckEditGenerovatVI = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditEmailoveAdresy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDniPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOdosielatUpozornenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOdosielatUpozornenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlDniPred, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemEmailoveAdresy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemFTP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditGenerovatVI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditGenerovatVI)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditEmailoveAdresy)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDniPred)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOdosielatUpozornenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTypDokladu)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(597, 245, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(536, 300)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextEditEmailoveAdresy
        '
        Me.BTextEditEmailoveAdresy.EnterIndex = 0
        Me.BTextEditEmailoveAdresy.EnterStop = False
        Me.BTextEditEmailoveAdresy.HodnotaAutomatickyPamatat = False
        Me.BTextEditEmailoveAdresy.Location = New System.Drawing.Point(309, 53)
        Me.BTextEditEmailoveAdresy.Name = "BTextEditEmailoveAdresy"
        Me.BTextEditEmailoveAdresy.NoUpAndDown = True
        Me.BTextEditEmailoveAdresy.ReadOnlyKeepNormalColors = True
        Me.BTextEditEmailoveAdresy.Size = New System.Drawing.Size(215, 20)
        Me.BTextEditEmailoveAdresy.StyleController = Me.BLayoutControl1
        Me.BTextEditEmailoveAdresy.TabIndex = 6
        '
        'BCalcEditDniPred
        '
        Me.BCalcEditDniPred.EnterIndex = 0
        Me.BCalcEditDniPred.EnterStop = False
        Me.BCalcEditDniPred.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDniPred.Location = New System.Drawing.Point(375, 29)
        Me.BCalcEditDniPred.Name = "BCalcEditDniPred"
        Me.BCalcEditDniPred.NemenitDisabledColor = False
        Me.BCalcEditDniPred.NezobrazovatKalkulacku = True
        Me.BCalcEditDniPred.NezobrazovatNulu = False
        Me.BCalcEditDniPred.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDniPred.Size = New System.Drawing.Size(60, 20)
        Me.BCalcEditDniPred.StyleController = Me.BLayoutControl1
        Me.BCalcEditDniPred.TabIndex = 5
        Me.BCalcEditDniPred.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditOdosielatUpozornenia
        '
        Me.BCheckEditOdosielatUpozornenia.EnterIndex = 0
        Me.BCheckEditOdosielatUpozornenia.EnterStop = False
        Me.BCheckEditOdosielatUpozornenia.HodnotaAutomatickyPamatat = False
        Me.BCheckEditOdosielatUpozornenia.Location = New System.Drawing.Point(12, 29)
        Me.BCheckEditOdosielatUpozornenia.Name = "BCheckEditOdosielatUpozornenia"
        Me.BCheckEditOdosielatUpozornenia.Properties.Caption = resources.GetString("BCheckEditOdosielatUpozornenia.Properties.Caption")
        Me.BCheckEditOdosielatUpozornenia.Size = New System.Drawing.Size(359, 19)
        Me.BCheckEditOdosielatUpozornenia.StyleController = Me.BLayoutControl1
        Me.BCheckEditOdosielatUpozornenia.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItemOdosielatUpozornenia, Me.BLayoutControlDniPred, Me.BLayoutControlItemEmailoveAdresy, Me.SimpleLabelItemFTP, Me.EmptySpaceItem2, Me.SimpleLabelItemFTP1, Me.LayoutControlItemTypDokladu, Me.EmptySpaceItem3, Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(536, 300)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 139)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(516, 141)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemOdosielatUpozornenia
        '
        Me.BLayoutControlItemOdosielatUpozornenia.Control = Me.BCheckEditOdosielatUpozornenia
        Me.BLayoutControlItemOdosielatUpozornenia.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItemOdosielatUpozornenia.Name = "BLayoutControlItemOdosielatUpozornenia"
        Me.BLayoutControlItemOdosielatUpozornenia.Size = New System.Drawing.Size(363, 24)
        Me.BLayoutControlItemOdosielatUpozornenia.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOdosielatUpozornenia.TextVisible = False
        '
        'BLayoutControlDniPred
        '
        Me.BLayoutControlDniPred.Control = Me.BCalcEditDniPred
        Me.BLayoutControlDniPred.Location = New System.Drawing.Point(363, 17)
        Me.BLayoutControlDniPred.Name = "BLayoutControlDniPred"
        Me.BLayoutControlDniPred.Size = New System.Drawing.Size(153, 24)
        Me.BLayoutControlDniPred.Text = resources.GetString("BLayoutControlDniPred.Text")
        Me.BLayoutControlDniPred.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlDniPred.TextLocation = DevExpress.Utils.Locations.Right
        Me.BLayoutControlDniPred.TextSize = New System.Drawing.Size(84, 13)
        Me.BLayoutControlDniPred.TextToControlDistance = 5
        '
        'BLayoutControlItemEmailoveAdresy
        '
        Me.BLayoutControlItemEmailoveAdresy.Control = Me.BTextEditEmailoveAdresy
        Me.BLayoutControlItemEmailoveAdresy.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItemEmailoveAdresy.Name = "BLayoutControlItemEmailoveAdresy"
        Me.BLayoutControlItemEmailoveAdresy.Size = New System.Drawing.Size(516, 24)
        Me.BLayoutControlItemEmailoveAdresy.Text = resources.GetString("BLayoutControlItemEmailoveAdresy.Text")
        Me.BLayoutControlItemEmailoveAdresy.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemEmailoveAdresy.TextSize = New System.Drawing.Size(292, 13)
        Me.BLayoutControlItemEmailoveAdresy.TextToControlDistance = 5
        '
        'SimpleLabelItemFTP
        '
        Me.SimpleLabelItemFTP.AllowHotTrack = False
        Me.SimpleLabelItemFTP.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemFTP.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemFTP.CustomizationFormText = "Prenos na FTP"
        Me.SimpleLabelItemFTP.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemFTP.Name = "SimpleLabelItemFTP"
        Me.SimpleLabelItemFTP.Size = New System.Drawing.Size(516, 17)
        Me.SimpleLabelItemFTP.Text = resources.GetString("SimpleLabelItemFTP.Text")
        Me.SimpleLabelItemFTP.TextSize = New System.Drawing.Size(59, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 65)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(516, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemFTP1
        '
        Me.SimpleLabelItemFTP1.AllowHotTrack = False
        Me.SimpleLabelItemFTP1.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemFTP1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemFTP1.CustomizationFormText = "Prenos na FTP"
        Me.SimpleLabelItemFTP1.Location = New System.Drawing.Point(0, 75)
        Me.SimpleLabelItemFTP1.Name = "SimpleLabelItemFTP1"
        Me.SimpleLabelItemFTP1.Size = New System.Drawing.Size(516, 17)
        Me.SimpleLabelItemFTP1.Text = resources.GetString("SimpleLabelItemFTP1.Text")
        Me.SimpleLabelItemFTP1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemFTP1.TextSize = New System.Drawing.Size(111, 13)
        '
        'BLookUpEditTypDokladu
        '
        Me.BLookUpEditTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditTypDokladu.EnterIndex = 0
        Me.BLookUpEditTypDokladu.EnterStop = False
        Me.BLookUpEditTypDokladu.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditTypDokladu.Location = New System.Drawing.Point(76, 127)
        Me.BLookUpEditTypDokladu.Name = "BLookUpEditTypDokladu"
        Me.BLookUpEditTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladu.NoUpAndDown = True
        Me.BLookUpEditTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypDokladu.Size = New System.Drawing.Size(295, 20)
        Me.BLookUpEditTypDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTypDokladu.TabIndex = 4
        Me.BLookUpEditTypDokladu.ToolTip = resources.GetString("BLookUpEditTypDokladu.ToolTip")
        Me.BLookUpEditTypDokladu.VypniTriBodkyTlacitka = False
        '
        'LayoutControlItemTypDokladu
        '
        Me.LayoutControlItemTypDokladu.Control = Me.BLookUpEditTypDokladu
        Me.LayoutControlItemTypDokladu.CustomizationFormText = "Typ dokladu"
        Me.LayoutControlItemTypDokladu.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControlItemTypDokladu.Name = "LayoutControlItemTypDokladu"
        Me.LayoutControlItemTypDokladu.Size = New System.Drawing.Size(363, 24)
        Me.LayoutControlItemTypDokladu.Text = resources.GetString("LayoutControlItemTypDokladu.Text")
        Me.LayoutControlItemTypDokladu.TextSize = New System.Drawing.Size(59, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(363, 92)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(153, 47)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckEditGenerovatVI
        '
        Me.BCheckEditGenerovatVI.EnterIndex = 0
        Me.BCheckEditGenerovatVI.EnterStop = False
        Me.BCheckEditGenerovatVI.HodnotaAutomatickyPamatat = False
        Me.BCheckEditGenerovatVI.Location = New System.Drawing.Point(12, 104)
        Me.BCheckEditGenerovatVI.Name = "BCheckEditGenerovatVI"
        Me.BCheckEditGenerovatVI.Properties.Caption = resources.GetString("BCheckEditGenerovatVI.Properties.Caption")
        Me.BCheckEditGenerovatVI.Size = New System.Drawing.Size(359, 19)
        Me.BCheckEditGenerovatVI.StyleController = Me.BLayoutControl1
        Me.BCheckEditGenerovatVI.TabIndex = 7
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditGenerovatVI
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 92)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(363, 23)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'parProOOPP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parProOOPP"
        Me.Size = New System.Drawing.Size(536, 300)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditEmailoveAdresy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDniPred.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOdosielatUpozornenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOdosielatUpozornenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlDniPred, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemEmailoveAdresy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemFTP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemFTP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditGenerovatVI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditOdosielatUpozornenia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemOdosielatUpozornenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditEmailoveAdresy As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCalcEditDniPred As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlDniPred As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemEmailoveAdresy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemFTP As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemFTP1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLookUpEditTypDokladu As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemTypDokladu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditGenerovatVI As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
