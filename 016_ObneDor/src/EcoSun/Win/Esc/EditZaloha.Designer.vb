Imports DevExpress.Utils
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Esc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditZaloha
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
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditZaloha))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoMena = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditPokladnik = New ObneDor.Fw.Win.bTextEdit()
        Me.bDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditCiastka = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCisloDokladu = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPokladnik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditDatum.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCiastka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoMena)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPokladnik)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCiastka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloDokladu)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(234, 233, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLookUpEditXnoMena
        '
        Me.BLookUpEditXnoMena.DetailMember = Nothing
        Me.BLookUpEditXnoMena.EnterMoveNextControl = True
        Me.BLookUpEditXnoMena.Funkcie = LookUpEditFunkcie1
        resources.ApplyResources(Me.BLookUpEditXnoMena, "BLookUpEditXnoMena")
        Me.BLookUpEditXnoMena.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoMena.Name = "BLookUpEditXnoMena"
        Me.BLookUpEditXnoMena.ParentObject = Nothing
        Me.BLookUpEditXnoMena.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoMena.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoMena.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoMena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoMena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoMena.Properties.Buttons2"), CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons3"), Integer), CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons4"), Boolean), CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons5"), Boolean), CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons6"), Boolean), CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons7"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons8"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, resources.GetString("BLookUpEditXnoMena.Properties.Buttons9"), resources.GetObject("BLookUpEditXnoMena.Properties.Buttons10"), CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons11"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons12"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons13"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoMena.Properties.Buttons14"), CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons15"), Integer), CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons16"), Boolean), CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons17"), Boolean), CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons18"), Boolean), CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons19"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons20"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, resources.GetString("BLookUpEditXnoMena.Properties.Buttons21"), resources.GetObject("BLookUpEditXnoMena.Properties.Buttons22"), CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons23"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons24"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons25"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoMena.Properties.Buttons26"), CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons27"), Integer), CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons28"), Boolean), CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons29"), Boolean), CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons30"), Boolean), CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons31"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons32"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, resources.GetString("BLookUpEditXnoMena.Properties.Buttons33"), resources.GetObject("BLookUpEditXnoMena.Properties.Buttons34"), CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons35"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons36"), Boolean))})
        Me.BLookUpEditXnoMena.Properties.NullText = resources.GetString("BLookUpEditXnoMena.Properties.NullText")
        Me.BLookUpEditXnoMena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoMena.VypniEditTlacitka = True
        Me.BLookUpEditXnoMena.VypniGridTlacitko = True
        '
        'BTextEditPokladnik
        '
        Me.BTextEditPokladnik.EnterMoveNextControl = True
        Me.BTextEditPokladnik.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPokladnik, "BTextEditPokladnik")
        Me.BTextEditPokladnik.MenuManager = Me.BarManagerEdit
        Me.BTextEditPokladnik.Name = "BTextEditPokladnik"
        Me.BTextEditPokladnik.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPokladnik.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPokladnik.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPokladnik.StyleController = Me.BLayoutControl1
        '
        'bDateEditDatum
        '
        resources.ApplyResources(Me.bDateEditDatum, "bDateEditDatum")
        Me.bDateEditDatum.EnterMoveNextControl = True
        Me.bDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.bDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.bDateEditDatum.Name = "bDateEditDatum"
        Me.bDateEditDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditDatum.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("bDateEditDatum.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.bDateEditDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.bDateEditDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditDatum.Properties.Mask.EditMask = resources.GetString("bDateEditDatum.Properties.Mask.EditMask")
        Me.bDateEditDatum.Properties.Mask.MaskType = CType(resources.GetObject("bDateEditDatum.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.bDateEditDatum.Properties.NullDate = New Date(0L)
        Me.bDateEditDatum.Properties.ShowWeekNumbers = True
        Me.bDateEditDatum.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditDatum.StyleController = Me.BLayoutControl1
        '
        'BTextEditCiastka
        '
        Me.BTextEditCiastka.EnterMoveNextControl = True
        Me.BTextEditCiastka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCiastka, "BTextEditCiastka")
        Me.BTextEditCiastka.MenuManager = Me.BarManagerEdit
        Me.BTextEditCiastka.Name = "BTextEditCiastka"
        Me.BTextEditCiastka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditCiastka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditCiastka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCiastka.Properties.Mask.EditMask = resources.GetString("BTextEditCiastka.Properties.Mask.EditMask")
        Me.BTextEditCiastka.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditCiastka.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditCiastka.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloDokladu
        '
        Me.BTextEditCisloDokladu.EnterMoveNextControl = True
        Me.BTextEditCisloDokladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloDokladu, "BTextEditCisloDokladu")
        Me.BTextEditCisloDokladu.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloDokladu.Name = "BTextEditCisloDokladu"
        Me.BTextEditCisloDokladu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditCisloDokladu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditCisloDokladu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloDokladu.Properties.Mask.EditMask = resources.GetString("BTextEditCisloDokladu.Properties.Mask.EditMask")
        Me.BTextEditCisloDokladu.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditCisloDokladu.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditCisloDokladu.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem3, Me.LayoutControlItem6})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(582, 136)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditCisloDokladu
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(268, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(314, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(62, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 90)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(582, 46)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.bDateEditDatum
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(268, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(62, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditPokladnik
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(582, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(62, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditCiastka
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(268, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(314, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(62, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditXnoMena
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(268, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(62, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'EditZaloha
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditZaloha"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPokladnik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditDatum.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCiastka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditCiastka As bTextEdit
    Friend WithEvents BTextEditCisloDokladu As bTextEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BTextEditPokladnik As bTextEdit
    Friend WithEvents bDateEditDatum As bDateEdit
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BLookUpEditXnoMena As bLookUpEditXno
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
End Class
End Namespace
