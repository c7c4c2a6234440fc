<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditNavrhZmluvyPolozka
    Inherits Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditNavrhZmluvyPolozka))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditCena = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BMRUEditExNazov = New ObneDor.Fw.Win.bMRUEditEx()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMRUEditExNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BMRUEditExNazov)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCena)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "6"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(699, 31, 510, 580))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCalcEditCena
        '
        Me.BCalcEditCena.EnterIndex = 0
        Me.BCalcEditCena.EnterStop = False
        Me.BCalcEditCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCena, "BCalcEditCena")
        Me.BCalcEditCena.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCena.Name = "BCalcEditCena"
        Me.BCalcEditCena.NemenitDisabledColor = False
        Me.BCalcEditCena.NezobrazovatKalkulacku = True
        Me.BCalcEditCena.NezobrazovatNulu = False
        Me.BCalcEditCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCena.StyleController = Me.BLayoutControl1
        Me.BCalcEditCena.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem4, Me.BLayoutControlItemCena, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(429, 50)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(287, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 30)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemCena
        '
        Me.BLayoutControlItemCena.Control = Me.BCalcEditCena
        Me.BLayoutControlItemCena.Location = New System.Drawing.Point(297, 0)
        Me.BLayoutControlItemCena.Name = "BLayoutControlItemCena"
        Me.BLayoutControlItemCena.Size = New System.Drawing.Size(112, 30)
        resources.ApplyResources(Me.BLayoutControlItemCena, "BLayoutControlItemCena")
        Me.BLayoutControlItemCena.TextSize = New System.Drawing.Size(30, 13)
        '
        'BMRUEditExNazov
        '
        Me.BMRUEditExNazov.EnterIndex = 0
        Me.BMRUEditExNazov.EnterStop = False
        Me.BMRUEditExNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BMRUEditExNazov, "BMRUEditExNazov")
        Me.BMRUEditExNazov.MenuManager = Me.BarManagerEdit
        Me.BMRUEditExNazov.Name = "BMRUEditExNazov"
        Me.BMRUEditExNazov.NoUpAndDown = True
        Me.BMRUEditExNazov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BMRUEditEx1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BMRUEditEx1.Properties.Buttons1"), CType(resources.GetObject("BMRUEditEx1.Properties.Buttons2"), Integer), CType(resources.GetObject("BMRUEditEx1.Properties.Buttons3"), Boolean), CType(resources.GetObject("BMRUEditEx1.Properties.Buttons4"), Boolean), CType(resources.GetObject("BMRUEditEx1.Properties.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BMRUEditEx1.Properties.Buttons6"), CType(resources.GetObject("BMRUEditEx1.Properties.Buttons7"), Object), CType(resources.GetObject("BMRUEditEx1.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BMRUEditEx1.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BMRUEditExNazov.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BMRUEditExNazov
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(287, 30)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(30, 13)
        '
        'EditNavrhZmluvyPolozka
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditNavrhZmluvyPolozka"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMRUEditExNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditCena As Fw.Win.bCalcEdit
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemCena As Fw.Win.bLayoutControlItem
    Friend WithEvents BMRUEditExNazov As Fw.Win.bMRUEditEx
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
