Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TlacakObdobie
    Inherits TlacakEcoSun

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakObdobie))
        Me.BCalcEditMesiac = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMesiac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRok = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemRok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BImageComboBoxEditTriedenie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItemTriedenie = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTriedeniePradzny = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckedComboBoxEditMesiac = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.lciComboMesiac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.CheckedComboBoxEditPracovnyPomer = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayoutPracovnyPomer = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMesiac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTriedenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTriedenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTriedeniePradzny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciComboMesiac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedComboBoxEditPracovnyPomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPracovnyPomer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditMesiac)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMesiac)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTriedenie)
        Me.BLayoutControl1.Controls.Add(Me.CheckedComboBoxEditPracovnyPomer)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(894, 128, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemMesiac, Me.LayoutControlItemRok, Me.EmptySpaceItem1, Me.LayoutControlItemTriedenie, Me.lciTriedeniePradzny, Me.lciComboMesiac, Me.LayoutPracovnyPomer, Me.EmptySpaceItem3, Me.EmptySpaceItem5})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'BCalcEditMesiac
        '
        Me.BCalcEditMesiac.EnterIndex = 0
        Me.BCalcEditMesiac.EnterMoveNextControl = True
        Me.BCalcEditMesiac.EnterStop = False
        Me.BCalcEditMesiac.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMesiac, "BCalcEditMesiac")
        Me.BCalcEditMesiac.Name = "BCalcEditMesiac"
        Me.BCalcEditMesiac.NemenitDisabledColor = False
        Me.BCalcEditMesiac.NezobrazovatKalkulacku = True
        Me.BCalcEditMesiac.NezobrazovatNulu = False
        Me.BCalcEditMesiac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMesiac.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMesiac.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMesiac.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditMesiac.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMesiac.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditMesiac.Properties.Mask.EditMask = resources.GetString("BCalcEditMesiac.Properties.Mask.EditMask")
        Me.BCalcEditMesiac.Properties.Precision = 2
        Me.BCalcEditMesiac.StyleController = Me.BLayoutControl1
        Me.BCalcEditMesiac.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditMesiac
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(200, 32)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(32, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItemMesiac
        '
        Me.LayoutControlItemMesiac.Control = Me.BCalcEditMesiac
        resources.ApplyResources(Me.LayoutControlItemMesiac, "LayoutControlItemMesiac")
        Me.LayoutControlItemMesiac.Location = New System.Drawing.Point(140, 0)
        Me.LayoutControlItemMesiac.Name = "LayoutControlItemMesiac"
        Me.LayoutControlItemMesiac.Size = New System.Drawing.Size(140, 30)
        Me.LayoutControlItemMesiac.TextSize = New System.Drawing.Size(75, 13)
        '
        'BCalcEditRok
        '
        Me.BCalcEditRok.EnterIndex = 0
        Me.BCalcEditRok.EnterMoveNextControl = True
        Me.BCalcEditRok.EnterStop = False
        Me.BCalcEditRok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRok, "BCalcEditRok")
        Me.BCalcEditRok.Name = "BCalcEditRok"
        Me.BCalcEditRok.NemenitDisabledColor = False
        Me.BCalcEditRok.NezobrazovatKalkulacku = True
        Me.BCalcEditRok.NezobrazovatNulu = False
        Me.BCalcEditRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRok.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRok.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRok.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRok.Properties.Mask.EditMask = resources.GetString("BCalcEditRok.Properties.Mask.EditMask")
        Me.BCalcEditRok.Properties.Precision = 2
        Me.BCalcEditRok.StyleController = Me.BLayoutControl1
        Me.BCalcEditRok.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditRok
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(200, 60)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(200, 32)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(18, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItemRok
        '
        Me.LayoutControlItemRok.Control = Me.BCalcEditRok
        resources.ApplyResources(Me.LayoutControlItemRok, "LayoutControlItemRok")
        Me.LayoutControlItemRok.Location = New System.Drawing.Point(280, 0)
        Me.LayoutControlItemRok.Name = "LayoutControlItemRok"
        Me.LayoutControlItemRok.Size = New System.Drawing.Size(140, 30)
        Me.LayoutControlItemRok.TextSize = New System.Drawing.Size(75, 13)
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(420, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(181, 30)
        '
        'bImageComboBoxEditTriedenie
        '
        Me.BImageComboBoxEditTriedenie.EnterIndex = 0
        Me.BImageComboBoxEditTriedenie.EnterStop = False
        Me.BImageComboBoxEditTriedenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditTriedenie, "BImageComboBoxEditTriedenie")
        Me.BImageComboBoxEditTriedenie.Name = "BImageComboBoxEditTriedenie"
        Me.BImageComboBoxEditTriedenie.NoUpAndDown = True
        Me.BImageComboBoxEditTriedenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditTriedenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditTriedenie.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItemTriedenie
        '
        Me.LayoutControlItemTriedenie.Control = Me.BImageComboBoxEditTriedenie
        resources.ApplyResources(Me.LayoutControlItemTriedenie, "LayoutControlItemTriedenie")
        Me.LayoutControlItemTriedenie.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemTriedenie.Name = "LayoutControlItemTriedenie"
        Me.LayoutControlItemTriedenie.Size = New System.Drawing.Size(235, 30)
        Me.LayoutControlItemTriedenie.TextSize = New System.Drawing.Size(75, 13)
        '
        'lciTriedeniePradzny
        '
        Me.lciTriedeniePradzny.Location = New System.Drawing.Point(235, 30)
        Me.lciTriedeniePradzny.Name = "lciTriedeniePradzny"
        Me.lciTriedeniePradzny.Size = New System.Drawing.Size(366, 30)
        '
        'BCheckedComboBoxEditMesiac
        '
        Me.BCheckedComboBoxEditMesiac.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditMesiac.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditMesiac, "BCheckedComboBoxEditMesiac")
        Me.BCheckedComboBoxEditMesiac.Name = "BCheckedComboBoxEditMesiac"
        Me.BCheckedComboBoxEditMesiac.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditMesiac.NoUpAndDown = False
        Me.BCheckedComboBoxEditMesiac.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditMesiac.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditMesiac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditMesiac.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditMesiac.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditMesiac.StyleController = Me.BLayoutControl1
        '
        'lciComboMesiac
        '
        Me.lciComboMesiac.Control = Me.BCheckedComboBoxEditMesiac
        Me.lciComboMesiac.Location = New System.Drawing.Point(0, 0)
        Me.lciComboMesiac.Name = "lciComboMesiac"
        Me.lciComboMesiac.Size = New System.Drawing.Size(140, 30)
        resources.ApplyResources(Me.lciComboMesiac, "lciComboMesiac")
        Me.lciComboMesiac.TextSize = New System.Drawing.Size(75, 13)
        '
        'CheckedComboBoxEditPracovnyPomer
        '
        resources.ApplyResources(Me.CheckedComboBoxEditPracovnyPomer, "CheckedComboBoxEditPracovnyPomer")
        Me.CheckedComboBoxEditPracovnyPomer.EnterMoveNextControl = True
        Me.CheckedComboBoxEditPracovnyPomer.HodnotaAutomatickyPamatat = False
        Me.CheckedComboBoxEditPracovnyPomer.Name = "CheckedComboBoxEditPracovnyPomer"
        Me.CheckedComboBoxEditPracovnyPomer.NoCriteriaAutoHodnota = False
        Me.CheckedComboBoxEditPracovnyPomer.NoUpAndDown = False
        Me.CheckedComboBoxEditPracovnyPomer.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.CheckedComboBoxEditPracovnyPomer.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CheckedComboBoxEditPracovnyPomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("CheckedComboBoxEditPracovnyPomer.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.CheckedComboBoxEditPracovnyPomer.Properties.IncrementalSearch = True
        Me.CheckedComboBoxEditPracovnyPomer.StyleController = Me.BLayoutControl1
        '
        'LayoutPracovnyPomer
        '
        Me.LayoutPracovnyPomer.Control = Me.CheckedComboBoxEditPracovnyPomer
        resources.ApplyResources(Me.LayoutPracovnyPomer, "LayoutPracovnyPomer")
        Me.LayoutPracovnyPomer.Location = New System.Drawing.Point(0, 60)
        Me.LayoutPracovnyPomer.Name = "LayoutPracovnyPomer"
        Me.LayoutPracovnyPomer.Size = New System.Drawing.Size(358, 30)
        Me.LayoutPracovnyPomer.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutPracovnyPomer.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutPracovnyPomer.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 90)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(601, 293)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(358, 60)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(243, 30)
        '
        'tlacakObdobie
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "TlacakObdobie"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMesiac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTriedenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTriedenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTriedeniePradzny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciComboMesiac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboBoxEditPracovnyPomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPracovnyPomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BCalcEditMesiac As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemMesiac As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditRok As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemRok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditTriedenie As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemTriedenie As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTriedeniePradzny As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditMesiac As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents lciComboMesiac As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents CheckedComboBoxEditPracovnyPomer As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents LayoutPracovnyPomer As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem

End Class
End Namespace
