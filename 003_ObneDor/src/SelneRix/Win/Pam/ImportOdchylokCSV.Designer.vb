Namespace SelneRix.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportOdchylokCSV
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl
        Me.BCheckEditZmazatUzImportovane = New ObneDor.Fw.Win.bCheckEdit
        Me.BCheckButtonImport = New ObneDor.Fw.Win.bCheckButton
        Me.BCheckButtonKoniec = New ObneDor.Fw.Win.bCheckButton
        Me.BButtonEditImportovanySubor = New ObneDor.Fw.Win.bButtonEdit
        Me.BEnumGridLookUpEditTypCSV = New ObneDor.Fw.Win.bEnumGridLookUpEdit
        Me.BEnumGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LCTypCSVSuboru = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LCImportovanySubor = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.LCKoniec = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LCImport = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.LCZmazUzImportovane = New ObneDor.Fw.Win.bLayoutControlItem
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditZmazatUzImportovane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditImportovanySubor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditTypCSV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCTypCSVSuboru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCImportovanySubor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCKoniec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZmazUzImportovane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZmazatUzImportovane)
        Me.BLayoutControl1.Controls.Add(Me.BCheckButtonImport)
        Me.BLayoutControl1.Controls.Add(Me.BCheckButtonKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditImportovanySubor)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditTypCSV)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(391, 299, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(604, 222)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckEditZmazatUzImportovane
        '
        Me.BCheckEditZmazatUzImportovane.EnterIndex = 0
        Me.BCheckEditZmazatUzImportovane.EnterStop = False
        Me.BCheckEditZmazatUzImportovane.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZmazatUzImportovane.Location = New System.Drawing.Point(5, 65)
        Me.BCheckEditZmazatUzImportovane.Name = "BCheckEditZmazatUzImportovane"
        Me.BCheckEditZmazatUzImportovane.Properties.Caption = "Pred importom zmazať už importované záznamy v tabuľke odchýlok a neprítomností"
        Me.BCheckEditZmazatUzImportovane.Size = New System.Drawing.Size(594, 19)
        Me.BCheckEditZmazatUzImportovane.StyleController = Me.BLayoutControl1
        Me.BCheckEditZmazatUzImportovane.TabIndex = 8
        '
        'BCheckButtonImport
        '
        Me.BCheckButtonImport.EnterMoveNextControl = True
        Me.BCheckButtonImport.Location = New System.Drawing.Point(178, 195)
        Me.BCheckButtonImport.Name = "BCheckButtonImport"
        Me.BCheckButtonImport.Size = New System.Drawing.Size(138, 22)
        Me.BCheckButtonImport.StyleController = Me.BLayoutControl1
        Me.BCheckButtonImport.TabIndex = 7
        Me.BCheckButtonImport.Text = "&Import"
        '
        'BCheckButtonKoniec
        '
        Me.BCheckButtonKoniec.EnterMoveNextControl = True
        Me.BCheckButtonKoniec.Location = New System.Drawing.Point(360, 195)
        Me.BCheckButtonKoniec.Name = "BCheckButtonKoniec"
        Me.BCheckButtonKoniec.Size = New System.Drawing.Size(138, 22)
        Me.BCheckButtonKoniec.StyleController = Me.BLayoutControl1
        Me.BCheckButtonKoniec.TabIndex = 6
        Me.BCheckButtonKoniec.Text = "&Koniec"
        '
        'BButtonEditImportovanySubor
        '
        Me.BButtonEditImportovanySubor.EnterIndex = 0
        Me.BButtonEditImportovanySubor.EnterStop = False
        Me.BButtonEditImportovanySubor.HodnotaAutomatickyPamatat = False
        Me.BButtonEditImportovanySubor.Location = New System.Drawing.Point(102, 35)
        Me.BButtonEditImportovanySubor.Name = "BButtonEditImportovanySubor"
        Me.BButtonEditImportovanySubor.NoUpAndDown = True
        Me.BButtonEditImportovanySubor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditImportovanySubor.Size = New System.Drawing.Size(497, 20)
        Me.BButtonEditImportovanySubor.StyleController = Me.BLayoutControl1
        Me.BButtonEditImportovanySubor.TabIndex = 5
        '
        'BEnumGridLookUpEditTypCSV
        '
        Me.BEnumGridLookUpEditTypCSV.Location = New System.Drawing.Point(102, 5)
        Me.BEnumGridLookUpEditTypCSV.Name = "BEnumGridLookUpEditTypCSV"
        Me.BEnumGridLookUpEditTypCSV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BEnumGridLookUpEditTypCSV.Properties.PopupView = Me.BEnumGridLookUpEdit1View
        Me.BEnumGridLookUpEditTypCSV.Size = New System.Drawing.Size(497, 20)
        Me.BEnumGridLookUpEditTypCSV.StyleController = Me.BLayoutControl1
        Me.BEnumGridLookUpEditTypCSV.TabIndex = 4
        '
        'BEnumGridLookUpEdit1View
        '
        Me.BEnumGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BEnumGridLookUpEdit1View.Name = "BEnumGridLookUpEdit1View"
        Me.BEnumGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BEnumGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCTypCSVSuboru, Me.LCImportovanySubor, Me.EmptySpaceItem1, Me.LCKoniec, Me.LCImport, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.LCZmazUzImportovane})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(604, 222)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LCTypCSVSuboru
        '
        Me.LCTypCSVSuboru.Control = Me.BEnumGridLookUpEditTypCSV
        Me.LCTypCSVSuboru.Location = New System.Drawing.Point(0, 0)
        Me.LCTypCSVSuboru.Name = "LCTypCSVSuboru"
        Me.LCTypCSVSuboru.Size = New System.Drawing.Size(604, 30)
        Me.LCTypCSVSuboru.Text = "Typ importu"
        Me.LCTypCSVSuboru.TextSize = New System.Drawing.Size(92, 13)
        '
        'LCImportovanySubor
        '
        Me.LCImportovanySubor.Control = Me.BButtonEditImportovanySubor
        Me.LCImportovanySubor.Location = New System.Drawing.Point(0, 30)
        Me.LCImportovanySubor.Name = "LCImportovanySubor"
        Me.LCImportovanySubor.Size = New System.Drawing.Size(604, 30)
        Me.LCImportovanySubor.Text = "Importovaný súbor"
        Me.LCImportovanySubor.TextSize = New System.Drawing.Size(92, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 89)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(604, 101)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LCKoniec
        '
        Me.LCKoniec.Control = Me.BCheckButtonKoniec
        Me.LCKoniec.Location = New System.Drawing.Point(355, 190)
        Me.LCKoniec.Name = "LCKoniec"
        Me.LCKoniec.Size = New System.Drawing.Size(148, 32)
        Me.LCKoniec.TextSize = New System.Drawing.Size(0, 0)
        Me.LCKoniec.TextVisible = False
        '
        'LCImport
        '
        Me.LCImport.Control = Me.BCheckButtonImport
        Me.LCImport.Location = New System.Drawing.Point(173, 190)
        Me.LCImport.Name = "LCImport"
        Me.LCImport.Size = New System.Drawing.Size(148, 32)
        Me.LCImport.TextSize = New System.Drawing.Size(0, 0)
        Me.LCImport.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(321, 190)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(34, 32)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 190)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(173, 32)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(503, 190)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(101, 32)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LCZmazUzImportovane
        '
        Me.LCZmazUzImportovane.Control = Me.BCheckEditZmazatUzImportovane
        Me.LCZmazUzImportovane.Location = New System.Drawing.Point(0, 60)
        Me.LCZmazUzImportovane.Name = "LCZmazUzImportovane"
        Me.LCZmazUzImportovane.Size = New System.Drawing.Size(604, 29)
        Me.LCZmazUzImportovane.TextSize = New System.Drawing.Size(0, 0)
        Me.LCZmazUzImportovane.TextVisible = False
        '
        'ImportOdchylokCSV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(604, 222)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "ImportOdchylokCSV"
        Me.Text = "Import odchýlok (CSV)"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditZmazatUzImportovane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditImportovanySubor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditTypCSV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCTypCSVSuboru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCImportovanySubor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCKoniec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZmazUzImportovane, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BEnumGridLookUpEditTypCSV As ObneDor.Fw.Win.bEnumGridLookUpEdit
    Friend WithEvents BEnumGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LCTypCSVSuboru As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditImportovanySubor As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LCImportovanySubor As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckButtonImport As ObneDor.Fw.Win.bCheckButton
    Friend WithEvents BCheckButtonKoniec As ObneDor.Fw.Win.bCheckButton
    Friend WithEvents LCKoniec As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCImport As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditZmazatUzImportovane As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LCZmazUzImportovane As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
