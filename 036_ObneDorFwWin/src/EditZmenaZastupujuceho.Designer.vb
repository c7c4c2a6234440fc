Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditZmenaZastupujuceho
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditZmenaZastupujuceho))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZmenitZastupujuceho = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditXnoZatupujuci = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoZatupujuci.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZmenitZastupujuceho)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZatupujuci)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(713, 215, 450, 400)
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonZrusit, "BSimpleButtonZrusit")
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonZmenitZastupujuceho
        '
        Me.BSimpleButtonZmenitZastupujuceho.EnterIndex = 0
        Me.BSimpleButtonZmenitZastupujuceho.EnterMoveNextControl = False
        Me.BSimpleButtonZmenitZastupujuceho.EnterStop = False
        Me.BSimpleButtonZmenitZastupujuceho.ImageOptions.Image = My.Resources.Resources.editrangepermission_16x16
        resources.ApplyResources(Me.BSimpleButtonZmenitZastupujuceho, "BSimpleButtonZmenitZastupujuceho")
        Me.BSimpleButtonZmenitZastupujuceho.Name = "BSimpleButtonZmenitZastupujuceho"
        Me.BSimpleButtonZmenitZastupujuceho.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZmenitZastupujuceho.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoZatupujuci
        '
        Me.BLookUpEditXnoZatupujuci.DajLenPrezeranie = False
        Me.BLookUpEditXnoZatupujuci.DetailMember = Nothing
        Me.BLookUpEditXnoZatupujuci.EditValueObject = Nothing
        Me.BLookUpEditXnoZatupujuci.EnterIndex = 0
        Me.BLookUpEditXnoZatupujuci.EnterStop = False
        Me.BLookUpEditXnoZatupujuci.Funkcie = Nothing
        Me.BLookUpEditXnoZatupujuci.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoZatupujuci, "BLookUpEditXnoZatupujuci")
        Me.BLookUpEditXnoZatupujuci.Name = "BLookUpEditXnoZatupujuci"
        Me.BLookUpEditXnoZatupujuci.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZatupujuci.NoUpAndDown = True
        Me.BLookUpEditXnoZatupujuci.ParentObject = Nothing
        Me.BLookUpEditXnoZatupujuci.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoZatupujuci.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoZatupujuci.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoZatupujuci.VypniEditTlacitka = True
        Me.BLookUpEditXnoZatupujuci.VypniGridTlacitko = True
        Me.BLookUpEditXnoZatupujuci.VypniNovy = False
        Me.BLookUpEditXnoZatupujuci.VypniTriBodkyTlacitka = True
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BEmptySpaceItem1, Me.EmptySpaceItem1, Me.BLayoutControlItem3})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "Root"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(352, 87)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditXnoZatupujuci
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(332, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(55, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonZmenitZastupujuceho
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(77, 41)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(155, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 41)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(77, 26)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(332, 17)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(232, 41)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(100, 26)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'EditZmenaZastupujuceho
        '
        resources.ApplyResources(Me, "$this")
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditZmenaZastupujuceho"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoZatupujuci.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BLookUpEditXnoZatupujuci As bLookUpEditXno
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BSimpleButtonZmenitZastupujuceho As bSimpleButton
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BSimpleButtonZrusit As bSimpleButton
    Friend WithEvents EmptySpaceItem1 As EmptySpaceItem
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
End Class
