Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class subFormFakturacia
    Inherits ObneDor.Fw.Win.bPanelData

    'UserControl overrides dispose to clean up the component list.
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
        Me.BLayoutControlFakturacia = New ObneDor.Fw.Win.bLayoutControl()
        Me.BMemoEditPoznamka = New ObneDor.Fw.Win.bMemoEdit()
        Me.BCalcEditCena = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditCisloFaktury = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditFakturacia = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCisloFaktury = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPoznamka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItemCena = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControlFakturacia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlFakturacia.SuspendLayout()
        CType(Me.BMemoEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloFaktury.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFakturacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCisloFaktury, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemCena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlFakturacia
        '
        Me.BLayoutControlFakturacia.Controls.Add(Me.BMemoEditPoznamka)
        Me.BLayoutControlFakturacia.Controls.Add(Me.BCalcEditCena)
        Me.BLayoutControlFakturacia.Controls.Add(Me.BTextEditCisloFaktury)
        Me.BLayoutControlFakturacia.Controls.Add(Me.BCheckEditFakturacia)
        Me.BLayoutControlFakturacia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlFakturacia.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlFakturacia.Name = "BLayoutControlFakturacia"
        Me.BLayoutControlFakturacia.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlFakturacia.OptionsView.UseSkinIndents = False
        Me.BLayoutControlFakturacia.Root = Me.LayoutControlGroup1
        Me.BLayoutControlFakturacia.Size = New System.Drawing.Size(455, 111)
        Me.BLayoutControlFakturacia.TabIndex = 0
        Me.BLayoutControlFakturacia.Text = "BLayoutControl1"
        '
        'BMemoEditPoznamka
        '
        Me.BMemoEditPoznamka.Location = New System.Drawing.Point(113, 64)
        Me.BMemoEditPoznamka.Name = "BMemoEditPoznamka"
        Me.BMemoEditPoznamka.NoUpAndDown = False
        Me.BMemoEditPoznamka.Size = New System.Drawing.Size(337, 42)
        Me.BMemoEditPoznamka.StyleController = Me.BLayoutControlFakturacia
        Me.BMemoEditPoznamka.TabIndex = 7
        '
        'BCalcEditCena
        '
        Me.BCalcEditCena.EnterIndex = 0
        Me.BCalcEditCena.EnterStop = False
        Me.BCalcEditCena.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCena.Location = New System.Drawing.Point(270, 34)
        Me.BCalcEditCena.Name = "BCalcEditCena"
        Me.BCalcEditCena.NemenitDisabledColor = False
        Me.BCalcEditCena.NezobrazovatKalkulacku = True
        Me.BCalcEditCena.NezobrazovatNulu = False
        Me.BCalcEditCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions1)})
        Me.BCalcEditCena.Size = New System.Drawing.Size(125, 20)
        Me.BCalcEditCena.StyleController = Me.BLayoutControlFakturacia
        Me.BCalcEditCena.TabIndex = 6
        Me.BCalcEditCena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditCisloFaktury
        '
        Me.BTextEditCisloFaktury.EnterIndex = 0
        Me.BTextEditCisloFaktury.EnterStop = False
        Me.BTextEditCisloFaktury.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloFaktury.Location = New System.Drawing.Point(70, 34)
        Me.BTextEditCisloFaktury.Name = "BTextEditCisloFaktury"
        Me.BTextEditCisloFaktury.NoUpAndDown = True
        Me.BTextEditCisloFaktury.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloFaktury.Size = New System.Drawing.Size(125, 20)
        Me.BTextEditCisloFaktury.StyleController = Me.BLayoutControlFakturacia
        Me.BTextEditCisloFaktury.TabIndex = 5
        '
        'BCheckEditFakturacia
        '
        Me.BCheckEditFakturacia.EnterIndex = 0
        Me.BCheckEditFakturacia.EnterStop = False
        Me.BCheckEditFakturacia.HodnotaAutomatickyPamatat = False
        Me.BCheckEditFakturacia.Location = New System.Drawing.Point(5, 5)
        Me.BCheckEditFakturacia.Name = "BCheckEditFakturacia"
        Me.BCheckEditFakturacia.Properties.Caption = "Fakturácia"
        Me.BCheckEditFakturacia.Size = New System.Drawing.Size(445, 19)
        Me.BCheckEditFakturacia.StyleController = Me.BLayoutControlFakturacia
        Me.BCheckEditFakturacia.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItemCisloFaktury, Me.LayoutControlItemCena, Me.LayoutControlItemPoznamka, Me.EmptySpaceItemCena})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(455, 111)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCheckEditFakturacia
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(455, 29)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItemCisloFaktury
        '
        Me.LayoutControlItemCisloFaktury.Control = Me.BTextEditCisloFaktury
        Me.LayoutControlItemCisloFaktury.Location = New System.Drawing.Point(0, 29)
        Me.LayoutControlItemCisloFaktury.MaxSize = New System.Drawing.Size(200, 30)
        Me.LayoutControlItemCisloFaktury.MinSize = New System.Drawing.Size(200, 30)
        Me.LayoutControlItemCisloFaktury.Name = "LayoutControlItemCisloFaktury"
        Me.LayoutControlItemCisloFaktury.Size = New System.Drawing.Size(200, 30)
        Me.LayoutControlItemCisloFaktury.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemCisloFaktury.Text = "Číslo faktúry"
        Me.LayoutControlItemCisloFaktury.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItemCena
        '
        Me.LayoutControlItemCena.Control = Me.BCalcEditCena
        Me.LayoutControlItemCena.Location = New System.Drawing.Point(200, 29)
        Me.LayoutControlItemCena.MaxSize = New System.Drawing.Size(200, 30)
        Me.LayoutControlItemCena.MinSize = New System.Drawing.Size(200, 30)
        Me.LayoutControlItemCena.Name = "LayoutControlItemCena"
        Me.LayoutControlItemCena.Size = New System.Drawing.Size(200, 30)
        Me.LayoutControlItemCena.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemCena.Text = "Cena (Eur)"
        Me.LayoutControlItemCena.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItemPoznamka
        '
        Me.LayoutControlItemPoznamka.Control = Me.BMemoEditPoznamka
        Me.LayoutControlItemPoznamka.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControlItemPoznamka.MaxSize = New System.Drawing.Size(0, 52)
        Me.LayoutControlItemPoznamka.MinSize = New System.Drawing.Size(128, 52)
        Me.LayoutControlItemPoznamka.Name = "LayoutControlItemPoznamka"
        Me.LayoutControlItemPoznamka.Size = New System.Drawing.Size(455, 52)
        Me.LayoutControlItemPoznamka.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemPoznamka.Text = "Poznámka k fakturácii"
        Me.LayoutControlItemPoznamka.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemPoznamka.TextSize = New System.Drawing.Size(103, 13)
        Me.LayoutControlItemPoznamka.TextToControlDistance = 5
        '
        'EmptySpaceItemCena
        '
        Me.EmptySpaceItemCena.AllowHotTrack = False
        Me.EmptySpaceItemCena.Location = New System.Drawing.Point(400, 29)
        Me.EmptySpaceItemCena.Name = "EmptySpaceItemCena"
        Me.EmptySpaceItemCena.Size = New System.Drawing.Size(55, 30)
        Me.EmptySpaceItemCena.TextSize = New System.Drawing.Size(0, 0)
        '
        'subFormFakturacia
        '
        Me.Controls.Add(Me.BLayoutControlFakturacia)
        Me.Name = "subFormFakturacia"
        Me.Size = New System.Drawing.Size(455, 111)
        CType(Me.BLayoutControlFakturacia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlFakturacia.ResumeLayout(False)
        CType(Me.BMemoEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloFaktury.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFakturacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCisloFaktury, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemCena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlFakturacia As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditCisloFaktury As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCheckEditFakturacia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemCisloFaktury As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCena As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemCena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditPoznamka As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItemPoznamka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItemCena As ObneDor.Fw.Win.bEmptySpaceItem

End Class
End Namespace
