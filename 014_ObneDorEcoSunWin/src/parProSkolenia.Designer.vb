<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parProSkolenia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parProSkolenia))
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
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditEmailoveAdresy)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDniPred)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOdosielatUpozornenia)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(597, 245, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(536, 300)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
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
        Me.BCalcEditDniPred.Location = New System.Drawing.Point(376, 29)
        Me.BCalcEditDniPred.Name = "BCalcEditDniPred"
        Me.BCalcEditDniPred.NemenitDisabledColor = False
        Me.BCalcEditDniPred.NezobrazovatKalkulacku = True
        Me.BCalcEditDniPred.NezobrazovatNulu = False
        Me.BCalcEditDniPred.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDniPred.Size = New System.Drawing.Size(59, 20)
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
        Me.BCheckEditOdosielatUpozornenia.Size = New System.Drawing.Size(360, 20)
        Me.BCheckEditOdosielatUpozornenia.StyleController = Me.BLayoutControl1
        Me.BCheckEditOdosielatUpozornenia.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItemOdosielatUpozornenia, Me.BLayoutControlDniPred, Me.BLayoutControlItemEmailoveAdresy, Me.SimpleLabelItemFTP})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(536, 300)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 65)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(516, 215)
        '
        'BLayoutControlItemOdosielatUpozornenia
        '
        Me.BLayoutControlItemOdosielatUpozornenia.Control = Me.BCheckEditOdosielatUpozornenia
        Me.BLayoutControlItemOdosielatUpozornenia.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItemOdosielatUpozornenia.Name = "BLayoutControlItemOdosielatUpozornenia"
        Me.BLayoutControlItemOdosielatUpozornenia.Size = New System.Drawing.Size(364, 24)
        Me.BLayoutControlItemOdosielatUpozornenia.TextVisible = False
        '
        'BLayoutControlDniPred
        '
        Me.BLayoutControlDniPred.Control = Me.BCalcEditDniPred
        Me.BLayoutControlDniPred.Location = New System.Drawing.Point(364, 17)
        Me.BLayoutControlDniPred.Name = "BLayoutControlDniPred"
        Me.BLayoutControlDniPred.Size = New System.Drawing.Size(152, 24)
        Me.BLayoutControlDniPred.Text = resources.GetString("BLayoutControlDniPred.Text")
        Me.BLayoutControlDniPred.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlDniPred.TextLocation = DevExpress.Utils.Locations.Left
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
        Me.BLayoutControlItemEmailoveAdresy.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemEmailoveAdresy.TextSize = New System.Drawing.Size(292, 13)
        Me.BLayoutControlItemEmailoveAdresy.TextToControlDistance = 5
        '
        'SimpleLabelItemFTP
        '
        Me.SimpleLabelItemFTP.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemFTP.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemFTP.CustomizationFormText = "Prenos na FTP"
        Me.SimpleLabelItemFTP.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemFTP.Name = "SimpleLabelItemFTP"
        Me.SimpleLabelItemFTP.Size = New System.Drawing.Size(516, 17)
        Me.SimpleLabelItemFTP.Text = resources.GetString("SimpleLabelItemFTP.Text")
        Me.SimpleLabelItemFTP.TextSize = New System.Drawing.Size(59, 13)
        '
        'parProSkolenia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parProSkolenia"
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
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditOdosielatUpozornenia As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemOdosielatUpozornenia As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditEmailoveAdresy As Fw.Win.bTextEdit
    Friend WithEvents BCalcEditDniPred As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlDniPred As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemEmailoveAdresy As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemFTP As DevExpress.XtraLayout.SimpleLabelItem
End Class
