Imports DevExpress.XtraBars
Imports ObneDor.Fw
Imports System.Drawing
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win.Subory
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraLayout.Utils


Namespace EcoSun.Win.Esc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditVzdialenosti
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVzdialenosti))
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim LookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoMestoDO = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoMestoOD = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditVzdialenost = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoMestoDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoMestoOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVzdialenost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoMestoDO)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoMestoOD)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVzdialenost)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(558, 286, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLookUpEditXnoMestoDO
        '
        Me.BLookUpEditXnoMestoDO.DetailMember = Nothing
        Me.BLookUpEditXnoMestoDO.EnterMoveNextControl = True
        Me.BLookUpEditXnoMestoDO.Funkcie = LookUpEditFunkcie1
        resources.ApplyResources(Me.BLookUpEditXnoMestoDO, "BLookUpEditXnoMestoDO")
        Me.BLookUpEditXnoMestoDO.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoMestoDO.Name = "BLookUpEditXnoMestoDO"
        Me.BLookUpEditXnoMestoDO.ParentObject = Nothing
        Me.BLookUpEditXnoMestoDO.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXnoMestoDO.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoMestoDO.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoMestoDO.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoMestoDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMestoDO.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoMestoDO.Properties.NullText = resources.GetString("BLookUpEditXnoMestoDO.Properties.NullText")
        Me.BLookUpEditXnoMestoDO.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoMestoDO.VypniEditTlacitka = False
        Me.BLookUpEditXnoMestoDO.VypniGridTlacitko = False
        '
        'BLookUpEditXnoMestoOD
        '
        Me.BLookUpEditXnoMestoOD.DetailMember = Nothing
        Me.BLookUpEditXnoMestoOD.EnterMoveNextControl = True
        Me.BLookUpEditXnoMestoOD.Funkcie = LookUpEditFunkcie2
        resources.ApplyResources(Me.BLookUpEditXnoMestoOD, "BLookUpEditXnoMestoOD")
        Me.BLookUpEditXnoMestoOD.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoMestoOD.Name = "BLookUpEditXnoMestoOD"
        Me.BLookUpEditXnoMestoOD.ParentObject = Nothing
        Me.BLookUpEditXnoMestoOD.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXnoMestoOD.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoMestoOD.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoMestoOD.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoMestoOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMestoOD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoMestoOD.Properties.NullText = resources.GetString("BLookUpEditXnoMestoOD.Properties.NullText")
        Me.BLookUpEditXnoMestoOD.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoMestoOD.VypniEditTlacitka = False
        Me.BLookUpEditXnoMestoOD.VypniGridTlacitko = False
        '
        'BTextEditVzdialenost
        '
        Me.BTextEditVzdialenost.EnterMoveNextControl = True
        Me.BTextEditVzdialenost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVzdialenost, "BTextEditVzdialenost")
        Me.BTextEditVzdialenost.MenuManager = Me.BarManagerEdit
        Me.BTextEditVzdialenost.Name = "BTextEditVzdialenost"
        Me.BTextEditVzdialenost.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditVzdialenost.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVzdialenost.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVzdialenost.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVzdialenost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVzdialenost.Properties.DisplayFormat.FormatString = "n0"
        Me.BTextEditVzdialenost.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVzdialenost.Properties.EditFormat.FormatString = "n0"
        Me.BTextEditVzdialenost.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVzdialenost.Properties.Mask.EditMask = resources.GetString("BTextEditVzdialenost.Properties.Mask.EditMask")
        Me.BTextEditVzdialenost.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditVzdialenost.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditVzdialenost.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem4, Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(571, 113)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditVzdialenost
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(164, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(56, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 94)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(571, 19)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(164, 64)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(407, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditXnoMestoOD
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(571, 32)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(56, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXnoMestoDO
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(571, 32)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(56, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'EditVzdialenosti
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditVzdialenosti"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoMestoDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoMestoOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVzdialenost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditVzdialenost As bTextEdit
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BLookUpEditXnoMestoDO As bLookUpEditXno
    Friend WithEvents BLookUpEditXnoMestoOD As bLookUpEditXno
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
End Class
End Namespace
