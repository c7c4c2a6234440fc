<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakZakazkyZaporneStavy
    Inherits TlacakEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakZakazkyZaporneStavy))
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLookUpEditRok = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLayoutControlItemRok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditSklad = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlItemSklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckEditVylucitNeukoncene = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVylucitNeukoncene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVylucitNeukoncene)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditSklad)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditRok)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(648, 106, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.BLayoutControlItemRok, Me.BLayoutControlItemSklad, Me.EmptySpaceItem3, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'BLabel1
        '
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 89)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 294)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(213, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(388, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLookUpEditRok
        '
        Me.BLookUpEditRok.DajLenPrezeranie = False
        Me.BLookUpEditRok.EditValueObject = Nothing
        Me.BLookUpEditRok.EnterIndex = 0
        Me.BLookUpEditRok.EnterStop = False
        Me.BLookUpEditRok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditRok, "BLookUpEditRok")
        Me.BLookUpEditRok.Name = "BLookUpEditRok"
        Me.BLookUpEditRok.NoCriteriaAutoHodnota = False
        Me.BLookUpEditRok.NoUpAndDown = True
        Me.BLookUpEditRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditRok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditRok.StyleController = Me.BLayoutControl1
        Me.BLookUpEditRok.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItemRok
        '
        Me.BLayoutControlItemRok.Control = Me.BLookUpEditRok
        Me.BLayoutControlItemRok.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemRok.Name = "BLayoutControlItemRok"
        Me.BLayoutControlItemRok.Size = New System.Drawing.Size(213, 30)
        resources.ApplyResources(Me.BLayoutControlItemRok, "BLayoutControlItemRok")
        Me.BLayoutControlItemRok.TextSize = New System.Drawing.Size(52, 13)
        '
        'BCheckedComboBoxEditSklad
        '
        Me.BCheckedComboBoxEditSklad.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditSklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditSklad, "BCheckedComboBoxEditSklad")
        Me.BCheckedComboBoxEditSklad.Name = "BCheckedComboBoxEditSklad"
        Me.BCheckedComboBoxEditSklad.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditSklad.NoUpAndDown = False
        Me.BCheckedComboBoxEditSklad.Properties.AppearanceFocused.BackColor = CType(resources.GetObject("BCheckedComboBoxEditSklad.Properties.AppearanceFocused.BackColor"), System.Drawing.Color)
        Me.BCheckedComboBoxEditSklad.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditSklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditSklad.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditSklad.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemSklad
        '
        Me.BLayoutControlItemSklad.Control = Me.BCheckedComboBoxEditSklad
        Me.BLayoutControlItemSklad.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItemSklad.Name = "BLayoutControlItemSklad"
        Me.BLayoutControlItemSklad.Size = New System.Drawing.Size(213, 30)
        resources.ApplyResources(Me.BLayoutControlItemSklad, "BLayoutControlItemSklad")
        Me.BLayoutControlItemSklad.TextSize = New System.Drawing.Size(52, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(213, 30)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(388, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckEditVylucitNeukoncene
        '
        Me.BCheckEditVylucitNeukoncene.EnterIndex = 0
        Me.BCheckEditVylucitNeukoncene.EnterStop = False
        Me.BCheckEditVylucitNeukoncene.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVylucitNeukoncene, "BCheckEditVylucitNeukoncene")
        Me.BCheckEditVylucitNeukoncene.Name = "BCheckEditVylucitNeukoncene"
        Me.BCheckEditVylucitNeukoncene.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditVylucitNeukoncene.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditVylucitNeukoncene
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(601, 29)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'TlacakZakazkyZaporneStavy
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLabel1)
        Me.Name = "TlacakZakazkyZaporneStavy"
        Me.Controls.SetChildIndex(Me.BLabel1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVylucitNeukoncene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditRok As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemRok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditSklad As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemSklad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditVylucitNeukoncene As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
