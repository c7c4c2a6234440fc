Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class subFormCena
    Inherits ObneDor.Fw.Win.bPanelData

    'bPanelData overrides dispose to clean up the component list.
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Me.BLayoutControlCena = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditNezobrazovatCenu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditCelkovaCena = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCena = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroupCena = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControlCena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlCena.SuspendLayout()
        CType(Me.BCheckEditNezobrazovatCenu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCelkovaCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlCena
        '
        Me.BLayoutControlCena.Controls.Add(Me.BCheckEditNezobrazovatCenu)
        Me.BLayoutControlCena.Controls.Add(Me.BCalcEditCelkovaCena)
        Me.BLayoutControlCena.Controls.Add(Me.BCalcEditCena)
        Me.BLayoutControlCena.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlCena.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlCena.Name = "BLayoutControlCena"
        Me.BLayoutControlCena.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlCena.Root = Me.LayoutControlGroupCena
        Me.BLayoutControlCena.Size = New System.Drawing.Size(800, 45)
        Me.BLayoutControlCena.TabIndex = 0
        Me.BLayoutControlCena.Text = "BLayoutControl1"
        '
        'BCheckEditNezobrazovatCenu
        '
        Me.BCheckEditNezobrazovatCenu.EnterIndex = 0
        Me.BCheckEditNezobrazovatCenu.EnterStop = False
        Me.BCheckEditNezobrazovatCenu.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNezobrazovatCenu.Location = New System.Drawing.Point(616, 12)
        Me.BCheckEditNezobrazovatCenu.Name = "BCheckEditNezobrazovatCenu"
        Me.BCheckEditNezobrazovatCenu.Properties.Caption = "Nezobrazovať cenu pri tlači"
        Me.BCheckEditNezobrazovatCenu.Size = New System.Drawing.Size(172, 19)
        Me.BCheckEditNezobrazovatCenu.StyleController = Me.BLayoutControlCena
        Me.BCheckEditNezobrazovatCenu.TabIndex = 6
        '
        'BCalcEditCelkovaCena
        '
        Me.BCalcEditCelkovaCena.EnterIndex = 0
        Me.BCalcEditCelkovaCena.EnterStop = False
        Me.BCalcEditCelkovaCena.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCelkovaCena.Location = New System.Drawing.Point(368, 12)
        Me.BCalcEditCelkovaCena.Name = "BCalcEditCelkovaCena"
        Me.BCalcEditCelkovaCena.NemenitDisabledColor = False
        Me.BCalcEditCelkovaCena.NezobrazovatKalkulacku = True
        Me.BCalcEditCelkovaCena.NezobrazovatNulu = False
        Me.BCalcEditCelkovaCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions1)})
        Me.BCalcEditCelkovaCena.Size = New System.Drawing.Size(140, 20)
        Me.BCalcEditCelkovaCena.StyleController = Me.BLayoutControlCena
        Me.BCalcEditCelkovaCena.TabIndex = 5
        Me.BCalcEditCelkovaCena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCena
        '
        Me.BCalcEditCena.EnterIndex = 0
        Me.BCalcEditCena.EnterStop = False
        Me.BCalcEditCena.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCena.Location = New System.Drawing.Point(69, 12)
        Me.BCalcEditCena.Name = "BCalcEditCena"
        Me.BCalcEditCena.NemenitDisabledColor = False
        Me.BCalcEditCena.NezobrazovatKalkulacku = True
        Me.BCalcEditCena.NezobrazovatNulu = False
        Me.BCalcEditCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions2)})
        Me.BCalcEditCena.Size = New System.Drawing.Size(179, 20)
        Me.BCalcEditCena.StyleController = Me.BLayoutControlCena
        Me.BCalcEditCena.TabIndex = 4
        Me.BCalcEditCena.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroupCena
        '
        Me.LayoutControlGroupCena.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupCena.GroupBordersVisible = False
        Me.LayoutControlGroupCena.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem2, Me.EmptySpaceItem1})
        Me.LayoutControlGroupCena.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupCena.Name = "LayoutControlGroupCena"
        Me.LayoutControlGroupCena.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupCena.Size = New System.Drawing.Size(800, 45)
        Me.LayoutControlGroupCena.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditCena
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(240, 25)
        Me.LayoutControlItem1.Text = "Cena (Eur)"
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(52, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditCelkovaCena
        Me.LayoutControlItem2.Location = New System.Drawing.Point(260, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(240, 25)
        Me.LayoutControlItem2.Text = "Celková cena (Eur)"
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(91, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditNezobrazovatCenu
        Me.LayoutControlItem3.Location = New System.Drawing.Point(604, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(176, 25)
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(500, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(104, 25)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(240, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(20, 25)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'subFormCena
        '
        Me.Controls.Add(Me.BLayoutControlCena)
        Me.Name = "subFormCena"
        Me.Size = New System.Drawing.Size(800, 45)
        CType(Me.BLayoutControlCena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlCena.ResumeLayout(False)
        CType(Me.BCheckEditNezobrazovatCenu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCelkovaCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlCena As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupCena As Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditCelkovaCena As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCena As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNezobrazovatCenu As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
End Class
End Namespace
