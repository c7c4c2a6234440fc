Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditParameter
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditParameter))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditZoznamIneJazyky = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditParameterIneJazyky = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditZoznam = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditeParameterTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditParameter = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlParameter = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemeParameterTyp = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZoznam = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlParameterIneJazyky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZoznamIneJazyky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditKodParametra = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControKodParametra = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditZoznamIneJazyky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditParameterIneJazyky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZoznam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditeParameterTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditParameter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlParameter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemeParameterTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZoznam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlParameterIneJazyky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZoznamIneJazyky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKodParametra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControKodParametra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 130)
        Me.UcStyriEditTlacitka1.Margin = New System.Windows.Forms.Padding(5)
        Me.UcStyriEditTlacitka1.MaximumSize = New System.Drawing.Size(0, 54)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(409, 44)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKodParametra)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZoznamIneJazyky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditParameterIneJazyky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZoznam)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditeParameterTyp)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditParameter)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(268, 318, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(409, 106)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextEditZoznamIneJazyky
        '
        Me.BTextEditZoznamIneJazyky.EditValue = "Zadajte hodnoty oddelené bodkočiarkou a jazyky mriežkou"
        Me.BTextEditZoznamIneJazyky.EnterIndex = 0
        Me.BTextEditZoznamIneJazyky.EnterStop = False
        Me.BTextEditZoznamIneJazyky.HodnotaAutomatickyPamatat = False
        Me.BTextEditZoznamIneJazyky.Location = New System.Drawing.Point(118, 74)
        Me.BTextEditZoznamIneJazyky.MenuManager = Me.BarManagerEdit
        Me.BTextEditZoznamIneJazyky.Name = "BTextEditZoznamIneJazyky"
        Me.BTextEditZoznamIneJazyky.NoUpAndDown = True
        Me.BTextEditZoznamIneJazyky.ReadOnlyKeepNormalColors = True
        Me.BTextEditZoznamIneJazyky.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BTextEditZoznamIneJazyky.Size = New System.Drawing.Size(262, 20)
        Me.BTextEditZoznamIneJazyky.StyleController = Me.BLayoutControl1
        Me.BTextEditZoznamIneJazyky.TabIndex = 31
        '
        'BTextEditParameterIneJazyky
        '
        Me.BTextEditParameterIneJazyky.EnterIndex = 0
        Me.BTextEditParameterIneJazyky.EnterStop = False
        Me.BTextEditParameterIneJazyky.HodnotaAutomatickyPamatat = False
        Me.BTextEditParameterIneJazyky.Location = New System.Drawing.Point(118, 26)
        Me.BTextEditParameterIneJazyky.MenuManager = Me.BarManagerEdit
        Me.BTextEditParameterIneJazyky.Name = "BTextEditParameterIneJazyky"
        Me.BTextEditParameterIneJazyky.NoUpAndDown = True
        Me.BTextEditParameterIneJazyky.ReadOnlyKeepNormalColors = True
        Me.BTextEditParameterIneJazyky.Size = New System.Drawing.Size(262, 20)
        Me.BTextEditParameterIneJazyky.StyleController = Me.BLayoutControl1
        Me.BTextEditParameterIneJazyky.TabIndex = 30
        '
        'BTextEditZoznam
        '
        Me.BTextEditZoznam.EnterIndex = 0
        Me.BTextEditZoznam.EnterStop = False
        Me.BTextEditZoznam.HodnotaAutomatickyPamatat = False
        Me.BTextEditZoznam.Location = New System.Drawing.Point(118, 50)
        Me.BTextEditZoznam.MenuManager = Me.BarManagerEdit
        Me.BTextEditZoznam.Name = "BTextEditZoznam"
        Me.BTextEditZoznam.NoUpAndDown = True
        Me.BTextEditZoznam.Properties.NullText = "Zadajte slová (hodnoty) oddelené bodkočiarkou"
        Me.BTextEditZoznam.ReadOnlyKeepNormalColors = True
        Me.BTextEditZoznam.Size = New System.Drawing.Size(262, 20)
        Me.BTextEditZoznam.StyleController = Me.BLayoutControl1
        Me.BTextEditZoznam.TabIndex = 29
        '
        'BImageComboBoxEditeParameterTyp
        '
        Me.BImageComboBoxEditeParameterTyp.EnterIndex = 0
        Me.BImageComboBoxEditeParameterTyp.EnterStop = False
        Me.BImageComboBoxEditeParameterTyp.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditeParameterTyp.Location = New System.Drawing.Point(307, -22)
        Me.BImageComboBoxEditeParameterTyp.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditeParameterTyp.Name = "BImageComboBoxEditeParameterTyp"
        Me.BImageComboBoxEditeParameterTyp.NoUpAndDown = True
        Me.BImageComboBoxEditeParameterTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditeParameterTyp.Size = New System.Drawing.Size(73, 20)
        Me.BImageComboBoxEditeParameterTyp.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditeParameterTyp.TabIndex = 23
        '
        'BTextEditParameter
        '
        Me.BTextEditParameter.EnterIndex = 0
        Me.BTextEditParameter.EnterStop = False
        Me.BTextEditParameter.HodnotaAutomatickyPamatat = False
        Me.BTextEditParameter.Location = New System.Drawing.Point(118, -22)
        Me.BTextEditParameter.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BTextEditParameter.Name = "BTextEditParameter"
        Me.BTextEditParameter.NoUpAndDown = True
        Me.BTextEditParameter.ReadOnlyKeepNormalColors = True
        Me.BTextEditParameter.Size = New System.Drawing.Size(79, 20)
        Me.BTextEditParameter.StyleController = Me.BLayoutControl1
        Me.BTextEditParameter.TabIndex = 19
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlParameter, Me.BLayoutControlItemeParameterTyp, Me.BLayoutControlItemZoznam, Me.BLayoutControlParameterIneJazyky, Me.BLayoutControlItemZoznamIneJazyky, Me.BLayoutControKodParametra})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(392, 140)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlParameter
        '
        Me.BLayoutControlParameter.Control = Me.BTextEditParameter
        Me.BLayoutControlParameter.CustomizationFormText = "Skupina"
        Me.BLayoutControlParameter.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlParameter.Name = "BLayoutControlParameter"
        Me.BLayoutControlParameter.Size = New System.Drawing.Size(189, 24)
        Me.BLayoutControlParameter.Text = "Parameter"
        Me.BLayoutControlParameter.TextSize = New System.Drawing.Size(101, 13)
        '
        'BLayoutControlItemeParameterTyp
        '
        Me.BLayoutControlItemeParameterTyp.Control = Me.BImageComboBoxEditeParameterTyp
        Me.BLayoutControlItemeParameterTyp.Location = New System.Drawing.Point(189, 0)
        Me.BLayoutControlItemeParameterTyp.Name = "BLayoutControlItemeParameterTyp"
        Me.BLayoutControlItemeParameterTyp.Size = New System.Drawing.Size(183, 24)
        Me.BLayoutControlItemeParameterTyp.Text = "Typ parametra"
        Me.BLayoutControlItemeParameterTyp.TextSize = New System.Drawing.Size(101, 13)
        '
        'BLayoutControlItemZoznam
        '
        Me.BLayoutControlItemZoznam.Control = Me.BTextEditZoznam
        Me.BLayoutControlItemZoznam.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemZoznam.Name = "BLayoutControlItemZoznam"
        Me.BLayoutControlItemZoznam.OptionsToolTip.ToolTip = "Zoznam - texty oddelené bodkočiarkou"
        Me.BLayoutControlItemZoznam.Size = New System.Drawing.Size(372, 24)
        Me.BLayoutControlItemZoznam.Text = "Zoznam"
        Me.BLayoutControlItemZoznam.TextSize = New System.Drawing.Size(101, 13)
        '
        'BLayoutControlParameterIneJazyky
        '
        Me.BLayoutControlParameterIneJazyky.AccessibleRole = System.Windows.Forms.AccessibleRole.List
        Me.BLayoutControlParameterIneJazyky.Control = Me.BTextEditParameterIneJazyky
        Me.BLayoutControlParameterIneJazyky.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlParameterIneJazyky.Name = "BLayoutControlParameterIneJazyky"
        Me.BLayoutControlParameterIneJazyky.OptionsToolTip.ToolTip = "Jazyky oddelené bodkočiarkou, napr. CZ: Délka v mm;HU:Hossz mm-ben"
        Me.BLayoutControlParameterIneJazyky.Size = New System.Drawing.Size(372, 24)
        Me.BLayoutControlParameterIneJazyky.Text = "Parameter iné jazyky"
        Me.BLayoutControlParameterIneJazyky.TextSize = New System.Drawing.Size(101, 13)
        '
        'BLayoutControlItemZoznamIneJazyky
        '
        Me.BLayoutControlItemZoznamIneJazyky.Control = Me.BTextEditZoznamIneJazyky
        Me.BLayoutControlItemZoznamIneJazyky.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemZoznamIneJazyky.Name = "BLayoutControlItemZoznamIneJazyky"
        Me.BLayoutControlItemZoznamIneJazyky.OptionsToolTip.ToolTip = "Zoznam iné jazyky - hodnoty oddelené bodkočiarkou a jazyky mriežkou. Príklad:  #CZ" &
    ":Ano;Ne#HU:Igen;Nem"
        Me.BLayoutControlItemZoznamIneJazyky.Size = New System.Drawing.Size(372, 24)
        Me.BLayoutControlItemZoznamIneJazyky.Text = "Zoznam iné jazyky"
        Me.BLayoutControlItemZoznamIneJazyky.TextSize = New System.Drawing.Size(101, 13)
        '
        'BTextEditKodParametra
        '
        Me.BTextEditKodParametra.EnterIndex = 0
        Me.BTextEditKodParametra.EnterStop = False
        Me.BTextEditKodParametra.HodnotaAutomatickyPamatat = False
        Me.BTextEditKodParametra.Location = New System.Drawing.Point(118, 2)
        Me.BTextEditKodParametra.MenuManager = Me.BarManagerEdit
        Me.BTextEditKodParametra.Name = "BTextEditKodParametra"
        Me.BTextEditKodParametra.NoUpAndDown = True
        Me.BTextEditKodParametra.ReadOnlyKeepNormalColors = True
        Me.BTextEditKodParametra.Size = New System.Drawing.Size(262, 20)
        Me.BTextEditKodParametra.StyleController = Me.BLayoutControl1
        Me.BTextEditKodParametra.TabIndex = 32
        '
        'BLayoutControKodParametra
        '
        Me.BLayoutControKodParametra.Control = Me.BTextEditKodParametra
        Me.BLayoutControKodParametra.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControKodParametra.Name = "BLayoutControKodParametra"
        Me.BLayoutControKodParametra.Size = New System.Drawing.Size(372, 24)
        Me.BLayoutControKodParametra.Text = "Kod parametra"
        Me.BLayoutControKodParametra.TextSize = New System.Drawing.Size(101, 13)
        '
        'EditParameter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(409, 174)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "EditParameter"
        Me.Text = "Parameter"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditZoznamIneJazyky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditParameterIneJazyky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZoznam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditeParameterTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditParameter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlParameter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemeParameterTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZoznam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlParameterIneJazyky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZoznamIneJazyky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKodParametra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControKodParametra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditParameter As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlParameter As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditeParameterTyp As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemeParameterTyp As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditZoznam As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemZoznam As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditParameterIneJazyky As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlParameterIneJazyky As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditZoznamIneJazyky As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemZoznamIneJazyky As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKodParametra As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControKodParametra As Fw.Win.bLayoutControlItem
End Class
End Namespace
