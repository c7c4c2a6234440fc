Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class subFormPripojeneZariadeniaV3
    Inherits ObneDor.Fw.Win.bPanelData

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
        Me.BLayoutControlPripojeneZariadenia = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoTlakovaNadoba = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoZeriavovaDraha = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoElektrickeZariadenie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemElektrickeZariadenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZeriavovaDraha = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTlakovaNadoba = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControlPripojeneZariadenia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlPripojeneZariadenia.SuspendLayout()
        CType(Me.BLookUpEditXnoTlakovaNadoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZeriavovaDraha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoElektrickeZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemElektrickeZariadenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZeriavovaDraha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTlakovaNadoba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlPripojeneZariadenia
        '
        Me.BLayoutControlPripojeneZariadenia.Controls.Add(Me.BLookUpEditXnoTlakovaNadoba)
        Me.BLayoutControlPripojeneZariadenia.Controls.Add(Me.BLookUpEditXnoZeriavovaDraha)
        Me.BLayoutControlPripojeneZariadenia.Controls.Add(Me.BLookUpEditXnoElektrickeZariadenie)
        Me.BLayoutControlPripojeneZariadenia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlPripojeneZariadenia.Location = New System.Drawing.Point(10, 10)
        Me.BLayoutControlPripojeneZariadenia.Name = "BLayoutControlPripojeneZariadenia"
        Me.BLayoutControlPripojeneZariadenia.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlPripojeneZariadenia.OptionsView.UseSkinIndents = False
        Me.BLayoutControlPripojeneZariadenia.Root = Me.LayoutControlGroup1
        Me.BLayoutControlPripojeneZariadenia.Size = New System.Drawing.Size(780, 72)
        Me.BLayoutControlPripojeneZariadenia.TabIndex = 0
        Me.BLayoutControlPripojeneZariadenia.Text = "BLayoutControl1"
        '
        'BLookUpEditXnoTlakovaNadoba
        '
        Me.BLookUpEditXnoTlakovaNadoba.DajLenPrezeranie = False
        Me.BLookUpEditXnoTlakovaNadoba.DetailMember = Nothing
        Me.BLookUpEditXnoTlakovaNadoba.EditValueObject = Nothing
        Me.BLookUpEditXnoTlakovaNadoba.EnterIndex = 0
        Me.BLookUpEditXnoTlakovaNadoba.EnterStop = False
        Me.BLookUpEditXnoTlakovaNadoba.Funkcie = Nothing
        Me.BLookUpEditXnoTlakovaNadoba.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoTlakovaNadoba.Location = New System.Drawing.Point(104, 50)
        Me.BLookUpEditXnoTlakovaNadoba.Name = "BLookUpEditXnoTlakovaNadoba"
        Me.BLookUpEditXnoTlakovaNadoba.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoTlakovaNadoba.NoUpAndDown = True
        Me.BLookUpEditXnoTlakovaNadoba.ParentObject = Nothing
        Me.BLookUpEditXnoTlakovaNadoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoTlakovaNadoba.Size = New System.Drawing.Size(272, 20)
        Me.BLookUpEditXnoTlakovaNadoba.StyleController = Me.BLayoutControlPripojeneZariadenia
        Me.BLookUpEditXnoTlakovaNadoba.TabIndex = 6
        Me.BLookUpEditXnoTlakovaNadoba.VypniEditTlacitka = False
        Me.BLookUpEditXnoTlakovaNadoba.VypniGridTlacitko = False
        Me.BLookUpEditXnoTlakovaNadoba.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoZeriavovaDraha
        '
        Me.BLookUpEditXnoZeriavovaDraha.DajLenPrezeranie = False
        Me.BLookUpEditXnoZeriavovaDraha.DetailMember = Nothing
        Me.BLookUpEditXnoZeriavovaDraha.EditValueObject = Nothing
        Me.BLookUpEditXnoZeriavovaDraha.EnterIndex = 0
        Me.BLookUpEditXnoZeriavovaDraha.EnterStop = False
        Me.BLookUpEditXnoZeriavovaDraha.Funkcie = Nothing
        Me.BLookUpEditXnoZeriavovaDraha.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoZeriavovaDraha.Location = New System.Drawing.Point(104, 26)
        Me.BLookUpEditXnoZeriavovaDraha.Name = "BLookUpEditXnoZeriavovaDraha"
        Me.BLookUpEditXnoZeriavovaDraha.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZeriavovaDraha.NoUpAndDown = True
        Me.BLookUpEditXnoZeriavovaDraha.ParentObject = Nothing
        Me.BLookUpEditXnoZeriavovaDraha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoZeriavovaDraha.Size = New System.Drawing.Size(272, 20)
        Me.BLookUpEditXnoZeriavovaDraha.StyleController = Me.BLayoutControlPripojeneZariadenia
        Me.BLookUpEditXnoZeriavovaDraha.TabIndex = 5
        Me.BLookUpEditXnoZeriavovaDraha.VypniEditTlacitka = False
        Me.BLookUpEditXnoZeriavovaDraha.VypniGridTlacitko = False
        Me.BLookUpEditXnoZeriavovaDraha.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoElektrickeZariadenie
        '
        Me.BLookUpEditXnoElektrickeZariadenie.AllowDrop = True
        Me.BLookUpEditXnoElektrickeZariadenie.DajLenPrezeranie = False
        Me.BLookUpEditXnoElektrickeZariadenie.DetailMember = Nothing
        Me.BLookUpEditXnoElektrickeZariadenie.EditValueObject = Nothing
        Me.BLookUpEditXnoElektrickeZariadenie.EnterIndex = 0
        Me.BLookUpEditXnoElektrickeZariadenie.EnterStop = False
        Me.BLookUpEditXnoElektrickeZariadenie.Funkcie = Nothing
        Me.BLookUpEditXnoElektrickeZariadenie.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoElektrickeZariadenie.Location = New System.Drawing.Point(104, 2)
        Me.BLookUpEditXnoElektrickeZariadenie.Name = "BLookUpEditXnoElektrickeZariadenie"
        Me.BLookUpEditXnoElektrickeZariadenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoElektrickeZariadenie.NoUpAndDown = True
        Me.BLookUpEditXnoElektrickeZariadenie.ParentObject = Nothing
        Me.BLookUpEditXnoElektrickeZariadenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoElektrickeZariadenie.Size = New System.Drawing.Size(272, 20)
        Me.BLookUpEditXnoElektrickeZariadenie.StyleController = Me.BLayoutControlPripojeneZariadenia
        Me.BLookUpEditXnoElektrickeZariadenie.TabIndex = 4
        Me.BLookUpEditXnoElektrickeZariadenie.VypniEditTlacitka = False
        Me.BLookUpEditXnoElektrickeZariadenie.VypniGridTlacitko = False
        Me.BLookUpEditXnoElektrickeZariadenie.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemElektrickeZariadenie, Me.LayoutControlItemZeriavovaDraha, Me.LayoutControlItemTlakovaNadoba, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(780, 72)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemElektrickeZariadenie
        '
        Me.LayoutControlItemElektrickeZariadenie.Control = Me.BLookUpEditXnoElektrickeZariadenie
        Me.LayoutControlItemElektrickeZariadenie.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemElektrickeZariadenie.Name = "LayoutControlItemElektrickeZariadenie"
        Me.LayoutControlItemElektrickeZariadenie.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemElektrickeZariadenie.Size = New System.Drawing.Size(378, 24)
        Me.LayoutControlItemElektrickeZariadenie.Text = "Elektrické zariadenie"
        Me.LayoutControlItemElektrickeZariadenie.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItemZeriavovaDraha
        '
        Me.LayoutControlItemZeriavovaDraha.Control = Me.BLookUpEditXnoZeriavovaDraha
        Me.LayoutControlItemZeriavovaDraha.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemZeriavovaDraha.Name = "LayoutControlItemZeriavovaDraha"
        Me.LayoutControlItemZeriavovaDraha.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemZeriavovaDraha.Size = New System.Drawing.Size(378, 24)
        Me.LayoutControlItemZeriavovaDraha.Text = "Žeriavová dráha"
        Me.LayoutControlItemZeriavovaDraha.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItemTlakovaNadoba
        '
        Me.LayoutControlItemTlakovaNadoba.Control = Me.BLookUpEditXnoTlakovaNadoba
        Me.LayoutControlItemTlakovaNadoba.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemTlakovaNadoba.Name = "LayoutControlItemTlakovaNadoba"
        Me.LayoutControlItemTlakovaNadoba.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemTlakovaNadoba.Size = New System.Drawing.Size(378, 24)
        Me.LayoutControlItemTlakovaNadoba.Text = "Tlaková nádoba"
        Me.LayoutControlItemTlakovaNadoba.TextSize = New System.Drawing.Size(97, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(378, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(402, 72)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'subFormPripojeneZariadeniaV3
        '
        Me.Controls.Add(Me.BLayoutControlPripojeneZariadenia)
        Me.Name = "subFormPripojeneZariadeniaV3"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.Size = New System.Drawing.Size(800, 92)
        CType(Me.BLayoutControlPripojeneZariadenia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlPripojeneZariadenia.ResumeLayout(False)
        CType(Me.BLookUpEditXnoTlakovaNadoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZeriavovaDraha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoElektrickeZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemElektrickeZariadenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZeriavovaDraha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTlakovaNadoba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlPripojeneZariadenia As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXnoElektrickeZariadenie As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemElektrickeZariadenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXnoZeriavovaDraha As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemZeriavovaDraha As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoTlakovaNadoba As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemTlakovaNadoba As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
