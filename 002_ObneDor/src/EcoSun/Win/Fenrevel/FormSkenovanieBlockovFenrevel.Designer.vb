Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormSkenovanieBlockovFenrevel
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSkenovanieBlockovFenrevel))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BRadioGroupPolozkyTyp = New ObneDor.Fw.Win.bRadioGroup()
        Me.BCheckEditDokladOtvorit = New ObneDor.Fw.Win.bCheckEdit()
        Me.BMemoEditBlocekObsah = New ObneDor.Fw.Win.bMemoEdit()
        Me.BTextEditBlocekID = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditDokladTyp = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonVytvorit = New ObneDor.Fw.Win.bSimpleButton()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemVytvorit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDokladTyp = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemBlocekID = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemBlocekObsah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemPolozkyTyp = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDokladOtvorit = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BRadioGroupPolozkyTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDokladOtvorit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditBlocekObsah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditBlocekID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDokladTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVytvorit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDokladTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemBlocekID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemBlocekObsah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPolozkyTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDokladOtvorit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BRadioGroupPolozkyTyp)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditDokladOtvorit)
        Me.BLayoutControlMain.Controls.Add(Me.BMemoEditBlocekObsah)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditBlocekID)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditDokladTyp)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonVytvorit)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(827, 164, 650, 400))
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(474, 585)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BRadioGroupPolozkyTyp
        '
        Me.BRadioGroupPolozkyTyp.EditValue = 0
        Me.BRadioGroupPolozkyTyp.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupPolozkyTyp.Location = New System.Drawing.Point(12, 491)
        Me.BRadioGroupPolozkyTyp.Name = "BRadioGroupPolozkyTyp"
        Me.BRadioGroupPolozkyTyp.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupPolozkyTyp.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupPolozkyTyp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupPolozkyTyp.Properties.Columns = 2
        Me.BRadioGroupPolozkyTyp.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.BRadioGroupPolozkyTyp.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Všetky"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Jedna sumárna")})
        Me.BRadioGroupPolozkyTyp.Size = New System.Drawing.Size(450, 32)
        Me.BRadioGroupPolozkyTyp.StyleController = Me.BLayoutControlMain
        Me.BRadioGroupPolozkyTyp.TabIndex = 10
        '
        'BCheckEditDokladOtvorit
        '
        Me.BCheckEditDokladOtvorit.EnterIndex = 0
        Me.BCheckEditDokladOtvorit.EnterStop = False
        Me.BCheckEditDokladOtvorit.HodnotaAutomatickyPamatat = True
        Me.BCheckEditDokladOtvorit.Location = New System.Drawing.Point(12, 527)
        Me.BCheckEditDokladOtvorit.Name = "BCheckEditDokladOtvorit"
        Me.BCheckEditDokladOtvorit.Properties.Caption = "Otvoriť vytvorený doklad"
        Me.BCheckEditDokladOtvorit.Size = New System.Drawing.Size(450, 20)
        Me.BCheckEditDokladOtvorit.StyleController = Me.BLayoutControlMain
        Me.BCheckEditDokladOtvorit.TabIndex = 9
        '
        'BMemoEditBlocekObsah
        '
        Me.BMemoEditBlocekObsah.Location = New System.Drawing.Point(12, 60)
        Me.BMemoEditBlocekObsah.Name = "BMemoEditBlocekObsah"
        Me.BMemoEditBlocekObsah.NoUpAndDown = False
        Me.BMemoEditBlocekObsah.Properties.Appearance.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BMemoEditBlocekObsah.Properties.Appearance.Options.UseFont = True
        Me.BMemoEditBlocekObsah.Properties.ReadOnly = True
        Me.BMemoEditBlocekObsah.Size = New System.Drawing.Size(450, 411)
        Me.BMemoEditBlocekObsah.StyleController = Me.BLayoutControlMain
        Me.BMemoEditBlocekObsah.TabIndex = 8
        '
        'BTextEditBlocekID
        '
        Me.BTextEditBlocekID.EnterIndex = 0
        Me.BTextEditBlocekID.EnterStop = False
        Me.BTextEditBlocekID.HodnotaAutomatickyPamatat = False
        Me.BTextEditBlocekID.Location = New System.Drawing.Point(83, 36)
        Me.BTextEditBlocekID.Name = "BTextEditBlocekID"
        Me.BTextEditBlocekID.NoUpAndDown = True
        Me.BTextEditBlocekID.ReadOnlyKeepNormalColors = True
        Me.BTextEditBlocekID.Size = New System.Drawing.Size(379, 20)
        Me.BTextEditBlocekID.StyleController = Me.BLayoutControlMain
        Me.BTextEditBlocekID.TabIndex = 7
        '
        'BLookUpEditDokladTyp
        '
        Me.BLookUpEditDokladTyp.DajLenPrezeranie = False
        Me.BLookUpEditDokladTyp.EditValueObject = Nothing
        Me.BLookUpEditDokladTyp.EnterIndex = 0
        Me.BLookUpEditDokladTyp.EnterStop = False
        Me.BLookUpEditDokladTyp.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditDokladTyp.Location = New System.Drawing.Point(83, 12)
        Me.BLookUpEditDokladTyp.Name = "BLookUpEditDokladTyp"
        Me.BLookUpEditDokladTyp.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDokladTyp.NoUpAndDown = True
        Me.BLookUpEditDokladTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BLookUpEditDokladTyp.Size = New System.Drawing.Size(379, 20)
        Me.BLookUpEditDokladTyp.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditDokladTyp.TabIndex = 6
        Me.BLookUpEditDokladTyp.VypniTriBodkyTlacitka = False
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(354, 551)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(108, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonVytvorit
        '
        Me.BSimpleButtonVytvorit.EnterIndex = 0
        Me.BSimpleButtonVytvorit.EnterMoveNextControl = False
        Me.BSimpleButtonVytvorit.EnterStop = False
        Me.BSimpleButtonVytvorit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonVytvorit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonVytvorit.Location = New System.Drawing.Point(239, 551)
        Me.BSimpleButtonVytvorit.Name = "BSimpleButtonVytvorit"
        Me.BSimpleButtonVytvorit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVytvorit.Size = New System.Drawing.Size(111, 22)
        Me.BSimpleButtonVytvorit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonVytvorit.TabIndex = 4
        Me.BSimpleButtonVytvorit.Text = "Vytvoriť doklad"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemVytvorit, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemDokladTyp, Me.BLayoutControlItemBlocekID, Me.BLayoutControlItemBlocekObsah, Me.EmptySpaceItem1, Me.BLayoutControlItemPolozkyTyp, Me.BLayoutControlItemDokladOtvorit})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(474, 585)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemVytvorit
        '
        Me.BLayoutControlItemVytvorit.Control = Me.BSimpleButtonVytvorit
        Me.BLayoutControlItemVytvorit.Location = New System.Drawing.Point(227, 539)
        Me.BLayoutControlItemVytvorit.Name = "BLayoutControlItemVytvorit"
        Me.BLayoutControlItemVytvorit.Size = New System.Drawing.Size(115, 26)
        Me.BLayoutControlItemVytvorit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemVytvorit.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(342, 539)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(112, 26)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItemDokladTyp
        '
        Me.BLayoutControlItemDokladTyp.Control = Me.BLookUpEditDokladTyp
        Me.BLayoutControlItemDokladTyp.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemDokladTyp.Name = "BLayoutControlItemDokladTyp"
        Me.BLayoutControlItemDokladTyp.Size = New System.Drawing.Size(454, 24)
        Me.BLayoutControlItemDokladTyp.Text = "Typ dokladu"
        Me.BLayoutControlItemDokladTyp.TextSize = New System.Drawing.Size(59, 13)
        '
        'BLayoutControlItemBlocekID
        '
        Me.BLayoutControlItemBlocekID.Control = Me.BTextEditBlocekID
        Me.BLayoutControlItemBlocekID.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemBlocekID.Name = "BLayoutControlItemBlocekID"
        Me.BLayoutControlItemBlocekID.Size = New System.Drawing.Size(454, 24)
        Me.BLayoutControlItemBlocekID.Text = "Bloček ID"
        Me.BLayoutControlItemBlocekID.TextSize = New System.Drawing.Size(59, 13)
        '
        'BLayoutControlItemBlocekObsah
        '
        Me.BLayoutControlItemBlocekObsah.Control = Me.BMemoEditBlocekObsah
        Me.BLayoutControlItemBlocekObsah.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemBlocekObsah.Name = "BLayoutControlItemBlocekObsah"
        Me.BLayoutControlItemBlocekObsah.Size = New System.Drawing.Size(454, 415)
        Me.BLayoutControlItemBlocekObsah.Text = "Obsah"
        Me.BLayoutControlItemBlocekObsah.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemBlocekObsah.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 539)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(227, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemPolozkyTyp
        '
        Me.BLayoutControlItemPolozkyTyp.Control = Me.BRadioGroupPolozkyTyp
        Me.BLayoutControlItemPolozkyTyp.Location = New System.Drawing.Point(0, 463)
        Me.BLayoutControlItemPolozkyTyp.Name = "BLayoutControlItemPolozkyTyp"
        Me.BLayoutControlItemPolozkyTyp.Size = New System.Drawing.Size(454, 52)
        Me.BLayoutControlItemPolozkyTyp.Text = "Typ položiek"
        Me.BLayoutControlItemPolozkyTyp.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItemPolozkyTyp.TextSize = New System.Drawing.Size(59, 13)
        '
        'BLayoutControlItemDokladOtvorit
        '
        Me.BLayoutControlItemDokladOtvorit.Control = Me.BCheckEditDokladOtvorit
        Me.BLayoutControlItemDokladOtvorit.Location = New System.Drawing.Point(0, 515)
        Me.BLayoutControlItemDokladOtvorit.Name = "BLayoutControlItemDokladOtvorit"
        Me.BLayoutControlItemDokladOtvorit.Size = New System.Drawing.Size(454, 24)
        Me.BLayoutControlItemDokladOtvorit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemDokladOtvorit.TextVisible = False
        '
        'FormSkenovanieBlockovFenrevel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(474, 585)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "FormSkenovanieBlockovFenrevel"
        Me.Text = "Skenovanie bločkov"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BRadioGroupPolozkyTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDokladOtvorit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditBlocekObsah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditBlocekID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDokladTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVytvorit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDokladTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemBlocekID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemBlocekObsah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPolozkyTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDokladOtvorit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditBlocekID As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditDokladTyp As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonVytvorit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemVytvorit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDokladTyp As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemBlocekID As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditBlocekObsah As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BLayoutControlItemBlocekObsah As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupPolozkyTyp As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BCheckEditDokladOtvorit As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemDokladOtvorit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPolozkyTyp As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
