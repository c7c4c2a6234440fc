Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditKabelRozvadzaca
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BImageComboBoxEditDruhVodica = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditXnoDruhKabla = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditPocetDrotov = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditPriemerDrotu = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDruhVodica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhKabla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetDrotov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPriemerDrotu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 98)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(384, 44)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPriemerDrotu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetDrotov)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhKabla)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditDruhVodica)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(363, 67)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(363, 67)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BImageComboBoxEditDruhVodica
        '
        Me.BImageComboBoxEditDruhVodica.EnterIndex = 0
        Me.BImageComboBoxEditDruhVodica.EnterStop = False
        Me.BImageComboBoxEditDruhVodica.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditDruhVodica.Location = New System.Drawing.Point(256, 5)
        Me.BImageComboBoxEditDruhVodica.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditDruhVodica.Name = "BImageComboBoxEditDruhVodica"
        Me.BImageComboBoxEditDruhVodica.NoUpAndDown = True
        Me.BImageComboBoxEditDruhVodica.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditDruhVodica.Size = New System.Drawing.Size(102, 20)
        Me.BImageComboBoxEditDruhVodica.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditDruhVodica.TabIndex = 4
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BImageComboBoxEditDruhVodica
        Me.LayoutControlItem1.Location = New System.Drawing.Point(181, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(182, 30)
        Me.LayoutControlItem1.Text = "Druh vodiča"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(65, 13)
        '
        'BLookUpEditXnoDruhKabla
        '
        Me.BLookUpEditXnoDruhKabla.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhKabla.DetailMember = Nothing
        Me.BLookUpEditXnoDruhKabla.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhKabla.EnterIndex = 0
        Me.BLookUpEditXnoDruhKabla.EnterStop = False
        Me.BLookUpEditXnoDruhKabla.Funkcie = Nothing
        Me.BLookUpEditXnoDruhKabla.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoDruhKabla.Location = New System.Drawing.Point(75, 5)
        Me.BLookUpEditXnoDruhKabla.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhKabla.Name = "BLookUpEditXnoDruhKabla"
        Me.BLookUpEditXnoDruhKabla.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhKabla.NoUpAndDown = True
        Me.BLookUpEditXnoDruhKabla.ParentObject = Nothing
        Me.BLookUpEditXnoDruhKabla.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoDruhKabla.Size = New System.Drawing.Size(101, 20)
        Me.BLookUpEditXnoDruhKabla.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhKabla.TabIndex = 5
        Me.BLookUpEditXnoDruhKabla.VypniEditTlacitka = False
        Me.BLookUpEditXnoDruhKabla.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhKabla.VypniTriBodkyTlacitka = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditXnoDruhKabla
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(181, 30)
        Me.LayoutControlItem2.Text = "Druh kábla"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(65, 13)
        '
        'BCalcEditPocetDrotov
        '
        Me.BCalcEditPocetDrotov.EnterIndex = 0
        Me.BCalcEditPocetDrotov.EnterStop = False
        Me.BCalcEditPocetDrotov.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetDrotov.Location = New System.Drawing.Point(75, 35)
        Me.BCalcEditPocetDrotov.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetDrotov.Name = "BCalcEditPocetDrotov"
        Me.BCalcEditPocetDrotov.NemenitDisabledColor = False
        Me.BCalcEditPocetDrotov.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetDrotov.NezobrazovatNulu = False
        Me.BCalcEditPocetDrotov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetDrotov.Size = New System.Drawing.Size(101, 20)
        Me.BCalcEditPocetDrotov.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetDrotov.TabIndex = 6
        Me.BCalcEditPocetDrotov.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditPocetDrotov
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(181, 37)
        Me.LayoutControlItem3.Text = "Počet drôtov"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(65, 13)
        '
        'BTextEditPriemerDrotu
        '
        Me.BTextEditPriemerDrotu.EnterIndex = 0
        Me.BTextEditPriemerDrotu.EnterStop = False
        Me.BTextEditPriemerDrotu.HodnotaAutomatickyPamatat = False
        Me.BTextEditPriemerDrotu.Location = New System.Drawing.Point(256, 35)
        Me.BTextEditPriemerDrotu.MenuManager = Me.BarManagerEdit
        Me.BTextEditPriemerDrotu.Name = "BTextEditPriemerDrotu"
        Me.BTextEditPriemerDrotu.NoUpAndDown = True
        Me.BTextEditPriemerDrotu.Size = New System.Drawing.Size(102, 20)
        Me.BTextEditPriemerDrotu.StyleController = Me.BLayoutControl1
        Me.BTextEditPriemerDrotu.TabIndex = 7
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditPriemerDrotu
        Me.LayoutControlItem4.Location = New System.Drawing.Point(181, 30)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(182, 37)
        Me.LayoutControlItem4.Text = "Priemer drôtu"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(65, 13)
        '
        'EditKabelRozvadzaca
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(363, 142)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditKabelRozvadzaca"
        Me.Text = "Kábel rozvádzača"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDruhVodica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhKabla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetDrotov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPriemerDrotu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BImageComboBoxEditDruhVodica As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhKabla As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPriemerDrotu As Fw.Win.bTextEdit
    Friend WithEvents BCalcEditPocetDrotov As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
End Class
End Namespace
