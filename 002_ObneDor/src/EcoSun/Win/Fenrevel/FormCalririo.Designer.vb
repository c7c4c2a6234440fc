Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCalririo
    Inherits ObneDor.Fw.Win.bXtraForm

    'Uvolňovanie pamäti použitej Formom
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžaduje Návrhár Windows Formu
    Private components As System.ComponentModel.IContainer

    'Poznámka: Nasledujúca procedúra je vyžadovaná Návrhárom Windows Formu
    'Môže byť modifikovaná pomocou Návrhára Windows Formu.  
    'Neupravujte ju pomocou editora zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCalririo))
Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
Me.BImageComboBoxEditVyber = New ObneDor.Fw.Win.bImageComboBoxEdit()
Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
Me.BLookUpEditXpcSlužba = New ObneDor.Fw.Win.bLookUpEditXpc()
Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
Me.BLayoutControlItemOK = New ObneDor.Fw.Win.bLayoutControlItem()
Me.BLayoutControlItemDoprava1 = New ObneDor.Fw.Win.bLayoutControlItem()
Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
Me.BLayoutControlMain.SuspendLayout()
CType(Me.BImageComboBoxEditVyber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.BLookUpEditXpcSlužba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.BLayoutControlItemDoprava1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'BLayoutControlMain
'
Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditVyber)
Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcSlužba)
Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
Me.BLayoutControlMain.Name = "BLayoutControlMain"
Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(534, 250, 650, 400)
Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
Me.BLayoutControlMain.Size = New System.Drawing.Size(402, 206)
Me.BLayoutControlMain.TabIndex = 0
Me.BLayoutControlMain.Text = "BLayoutControl1"
Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
'
'BImageComboBoxEditVyber
'
Me.BImageComboBoxEditVyber.EnterIndex = 0
Me.BImageComboBoxEditVyber.EnterStop = False
Me.BImageComboBoxEditVyber.HodnotaAutomatickyPamatat = True
Me.BImageComboBoxEditVyber.Location = New System.Drawing.Point(96, 12)
Me.BImageComboBoxEditVyber.Name = "BImageComboBoxEditVyber"
Me.BImageComboBoxEditVyber.NoUpAndDown = True
Me.BImageComboBoxEditVyber.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
Me.BImageComboBoxEditVyber.Size = New System.Drawing.Size(294, 20)
Me.BImageComboBoxEditVyber.StyleController = Me.BLayoutControlMain
Me.BImageComboBoxEditVyber.TabIndex = 10
'
'BSimpleButtonZrusit
'
Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
Me.BSimpleButtonZrusit.EnterIndex = 0
Me.BSimpleButtonZrusit.EnterMoveNextControl = False
Me.BSimpleButtonZrusit.EnterStop = False
Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(172, 172)
Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(153, 22)
Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
Me.BSimpleButtonZrusit.TabIndex = 7
Me.BSimpleButtonZrusit.Text = "Zrušiť"
'
'BSimpleButtonOK
'
Me.BSimpleButtonOK.EnterIndex = 0
Me.BSimpleButtonOK.EnterMoveNextControl = False
Me.BSimpleButtonOK.EnterStop = False
Me.BSimpleButtonOK.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOK.ImageOptions.Image"), System.Drawing.Image)
Me.BSimpleButtonOK.Location = New System.Drawing.Point(12, 172)
Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
Me.BSimpleButtonOK.Size = New System.Drawing.Size(156, 22)
Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
Me.BSimpleButtonOK.TabIndex = 6
Me.BSimpleButtonOK.Text = "Generovať"
'
'BLookUpEditXpcSlužba
'
Me.BLookUpEditXpcSlužba.DajLenPrezeranie = False
Me.BLookUpEditXpcSlužba.EditValueObject = Nothing
Me.BLookUpEditXpcSlužba.EnterIndex = 0
Me.BLookUpEditXpcSlužba.EnterStop = False
Me.BLookUpEditXpcSlužba.HodnotaAutomatickyPamatat = True
Me.BLookUpEditXpcSlužba.Location = New System.Drawing.Point(140, 36)
Me.BLookUpEditXpcSlužba.Name = "BLookUpEditXpcSlužba"
Me.BLookUpEditXpcSlužba.NoCriteriaAutoHodnota = False
Me.BLookUpEditXpcSlužba.NoUpAndDown = True
Me.BLookUpEditXpcSlužba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
Me.BLookUpEditXpcSlužba.Size = New System.Drawing.Size(250, 20)
Me.BLookUpEditXpcSlužba.StyleController = Me.BLayoutControlMain
Me.BLookUpEditXpcSlužba.TabIndex = 9
Me.BLookUpEditXpcSlužba.VypniTriBodkyTlacitka = True
'
'BLayoutControlGroupRoot
'
Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
Me.BLayoutControlGroupRoot.GroupBordersVisible = False
Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemOK, Me.BLayoutControlItemDoprava1, Me.BLayoutControlItem1, Me.EmptySpaceItem3})
Me.BLayoutControlGroupRoot.Name = "Root"
Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(402, 206)
Me.BLayoutControlGroupRoot.TextVisible = False
'
'EmptySpaceItem1
'
Me.EmptySpaceItem1.AllowHotTrack = False
Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 48)
Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
Me.EmptySpaceItem1.Size = New System.Drawing.Size(382, 112)
Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
'
'BLayoutControlItemZrusit
'
Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(160, 160)
Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(157, 26)
Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
Me.BLayoutControlItemZrusit.TextVisible = False
'
'BLayoutControlItemOK
'
Me.BLayoutControlItemOK.Control = Me.BSimpleButtonOK
Me.BLayoutControlItemOK.Location = New System.Drawing.Point(0, 160)
Me.BLayoutControlItemOK.Name = "BLayoutControlItemOK"
Me.BLayoutControlItemOK.Size = New System.Drawing.Size(160, 26)
Me.BLayoutControlItemOK.TextSize = New System.Drawing.Size(0, 0)
Me.BLayoutControlItemOK.TextVisible = False
'
'BLayoutControlItemDoprava1
'
Me.BLayoutControlItemDoprava1.Control = Me.BLookUpEditXpcSlužba
Me.BLayoutControlItemDoprava1.CustomizationFormText = "Doprava"
Me.BLayoutControlItemDoprava1.Location = New System.Drawing.Point(0, 24)
Me.BLayoutControlItemDoprava1.Name = "BLayoutControlItemDoprava1"
Me.BLayoutControlItemDoprava1.Size = New System.Drawing.Size(382, 24)
Me.BLayoutControlItemDoprava1.Text = "Výber služby Calririo"
Me.BLayoutControlItemDoprava1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
Me.BLayoutControlItemDoprava1.TextSize = New System.Drawing.Size(123, 13)
Me.BLayoutControlItemDoprava1.TextToControlDistance = 5
'
'BLayoutControlItem1
'
Me.BLayoutControlItem1.Control = Me.BImageComboBoxEditVyber
Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
Me.BLayoutControlItem1.Size = New System.Drawing.Size(382, 24)
Me.BLayoutControlItem1.Text = "Spôsob výberu"
Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(72, 13)
'
'EmptySpaceItem3
'
Me.EmptySpaceItem3.AllowHotTrack = False
Me.EmptySpaceItem3.Location = New System.Drawing.Point(317, 160)
Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
Me.EmptySpaceItem3.Size = New System.Drawing.Size(65, 26)
Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
'
'FormCalririo
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.CancelButton = Me.BSimpleButtonZrusit
Me.ClientSize = New System.Drawing.Size(402, 206)
Me.Controls.Add(Me.BLayoutControlMain)
Me.Name = "FormCalririo"
Me.Text = "Objednanie prepravy"
CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
Me.BLayoutControlMain.ResumeLayout(False)
CType(Me.BImageComboBoxEditVyber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.BLookUpEditXpcSlužba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.BLayoutControlItemDoprava1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)

End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemOK As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditXpcSlužba As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemDoprava1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditVyber As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
