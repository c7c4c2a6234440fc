Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPamDochadzka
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPamDochadzka))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BTextEditZamestnanec = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTimeEditPrichod = New ObneDor.Fw.Win.bTimeEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTimeEditOdchod = New ObneDor.Fw.Win.bTimeEdit()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTimeEditPrestavkaOD = New ObneDor.Fw.Win.bTimeEdit()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTimeEditPrestavkaDO = New ObneDor.Fw.Win.bTimeEdit()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTimeEditPrerusenieOD = New ObneDor.Fw.Win.bTimeEdit()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTimeEditPrerusenieDO = New ObneDor.Fw.Win.bTimeEdit()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditPrichod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditOdchod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditPrestavkaOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditPrestavkaDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditPrerusenieOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditPrerusenieDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 268)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(508, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditPrerusenieDO)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditPrerusenieOD)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditPrestavkaDO)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditPrestavkaOD)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditOdchod)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditPrichod)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZamestnanec)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(909, 41, 650, 400)
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(508, 237)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem8, Me.EmptySpaceItem2})
        Me.BLayoutControlGroup1.Name = "Root"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(508, 237)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BTextEditZamestnanec
        '
        Me.BTextEditZamestnanec.Enabled = False
        Me.BTextEditZamestnanec.EnterIndex = 0
        Me.BTextEditZamestnanec.EnterStop = False
        Me.BTextEditZamestnanec.HodnotaAutomatickyPamatat = False
        Me.BTextEditZamestnanec.Location = New System.Drawing.Point(85, 12)
        Me.BTextEditZamestnanec.MenuManager = Me.BarManagerEdit
        Me.BTextEditZamestnanec.Name = "BTextEditZamestnanec"
        Me.BTextEditZamestnanec.NoUpAndDown = True
        Me.BTextEditZamestnanec.ReadOnlyKeepNormalColors = True
        Me.BTextEditZamestnanec.Size = New System.Drawing.Size(411, 20)
        Me.BTextEditZamestnanec.StyleController = Me.BLayoutControl1
        Me.BTextEditZamestnanec.TabIndex = 4
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditZamestnanec
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(488, 24)
        Me.BLayoutControlItem1.Text = "Zamestnanec"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(69, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(488, 97)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.Enabled = False
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Location = New System.Drawing.Point(85, 36)
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(167, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        Me.BDateEditDatum.TabIndex = 5
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BDateEditDatum
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(244, 24)
        Me.BLayoutControlItem2.Text = "Dátum"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(69, 13)
        '
        'BTimeEditPrichod
        '
        Me.BTimeEditPrichod.EditValue = New Date(2018, 8, 15, 0, 0, 0, 0)
        Me.BTimeEditPrichod.Location = New System.Drawing.Point(85, 60)
        Me.BTimeEditPrichod.MenuManager = Me.BarManagerEdit
        Me.BTimeEditPrichod.Name = "BTimeEditPrichod"
        Me.BTimeEditPrichod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BTimeEditPrichod.Size = New System.Drawing.Size(167, 20)
        Me.BTimeEditPrichod.StyleController = Me.BLayoutControl1
        Me.BTimeEditPrichod.TabIndex = 6
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTimeEditPrichod
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(244, 24)
        Me.BLayoutControlItem3.Text = "Príchod"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(69, 13)
        '
        'BTimeEditOdchod
        '
        Me.BTimeEditOdchod.EditValue = New Date(2018, 8, 15, 0, 0, 0, 0)
        Me.BTimeEditOdchod.Location = New System.Drawing.Point(329, 60)
        Me.BTimeEditOdchod.MenuManager = Me.BarManagerEdit
        Me.BTimeEditOdchod.Name = "BTimeEditOdchod"
        Me.BTimeEditOdchod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BTimeEditOdchod.Size = New System.Drawing.Size(167, 20)
        Me.BTimeEditOdchod.StyleController = Me.BLayoutControl1
        Me.BTimeEditOdchod.TabIndex = 7
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTimeEditOdchod
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(244, 48)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(244, 24)
        Me.BLayoutControlItem4.Text = "Odchod"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(69, 13)
        '
        'BTimeEditPrestavkaOD
        '
        Me.BTimeEditPrestavkaOD.EditValue = New Date(2018, 8, 15, 0, 0, 0, 0)
        Me.BTimeEditPrestavkaOD.Location = New System.Drawing.Point(85, 84)
        Me.BTimeEditPrestavkaOD.MenuManager = Me.BarManagerEdit
        Me.BTimeEditPrestavkaOD.Name = "BTimeEditPrestavkaOD"
        Me.BTimeEditPrestavkaOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BTimeEditPrestavkaOD.Size = New System.Drawing.Size(167, 20)
        Me.BTimeEditPrestavkaOD.StyleController = Me.BLayoutControl1
        Me.BTimeEditPrestavkaOD.TabIndex = 8
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BTimeEditPrestavkaOD
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(244, 24)
        Me.BLayoutControlItem5.Text = "Prestávka OD"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(69, 13)
        '
        'BTimeEditPrestavkaDO
        '
        Me.BTimeEditPrestavkaDO.EditValue = New Date(2018, 8, 15, 0, 0, 0, 0)
        Me.BTimeEditPrestavkaDO.Location = New System.Drawing.Point(329, 84)
        Me.BTimeEditPrestavkaDO.MenuManager = Me.BarManagerEdit
        Me.BTimeEditPrestavkaDO.Name = "BTimeEditPrestavkaDO"
        Me.BTimeEditPrestavkaDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BTimeEditPrestavkaDO.Size = New System.Drawing.Size(167, 20)
        Me.BTimeEditPrestavkaDO.StyleController = Me.BLayoutControl1
        Me.BTimeEditPrestavkaDO.TabIndex = 9
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BTimeEditPrestavkaDO
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(244, 72)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(244, 24)
        Me.BLayoutControlItem6.Text = "Prestávka DO"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(69, 13)
        '
        'BTimeEditPrerusenieOD
        '
        Me.BTimeEditPrerusenieOD.EditValue = New Date(2018, 8, 15, 0, 0, 0, 0)
        Me.BTimeEditPrerusenieOD.Location = New System.Drawing.Point(85, 108)
        Me.BTimeEditPrerusenieOD.MenuManager = Me.BarManagerEdit
        Me.BTimeEditPrerusenieOD.Name = "BTimeEditPrerusenieOD"
        Me.BTimeEditPrerusenieOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BTimeEditPrerusenieOD.Size = New System.Drawing.Size(167, 20)
        Me.BTimeEditPrerusenieOD.StyleController = Me.BLayoutControl1
        Me.BTimeEditPrerusenieOD.TabIndex = 10
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BTimeEditPrerusenieOD
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(244, 24)
        Me.BLayoutControlItem7.Text = "Prerušenie OD"
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(69, 13)
        '
        'BTimeEditPrerusenieDO
        '
        Me.BTimeEditPrerusenieDO.EditValue = New Date(2018, 8, 15, 0, 0, 0, 0)
        Me.BTimeEditPrerusenieDO.Location = New System.Drawing.Point(329, 108)
        Me.BTimeEditPrerusenieDO.MenuManager = Me.BarManagerEdit
        Me.BTimeEditPrerusenieDO.Name = "BTimeEditPrerusenieDO"
        Me.BTimeEditPrerusenieDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BTimeEditPrerusenieDO.Size = New System.Drawing.Size(167, 20)
        Me.BTimeEditPrerusenieDO.StyleController = Me.BLayoutControl1
        Me.BTimeEditPrerusenieDO.TabIndex = 11
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BTimeEditPrerusenieDO
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(244, 96)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(244, 24)
        Me.BLayoutControlItem8.Text = "Prerušenie DO"
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(69, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(244, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(244, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditPamDochadzka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(508, 312)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPamDochadzka"
        Me.Text = "Edit dochádzky"
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditPrichod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditOdchod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditPrestavkaOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditPrestavkaDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditPrerusenieOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditPrerusenieDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents BTimeEditPrerusenieDO As Fw.Win.bTimeEdit
    Friend WithEvents BTimeEditPrerusenieOD As Fw.Win.bTimeEdit
    Friend WithEvents BTimeEditPrestavkaDO As Fw.Win.bTimeEdit
    Friend WithEvents BTimeEditPrestavkaOD As Fw.Win.bTimeEdit
    Friend WithEvents BTimeEditOdchod As Fw.Win.bTimeEdit
    Friend WithEvents BTimeEditPrichod As Fw.Win.bTimeEdit
    Friend WithEvents BDateEditDatum As Fw.Win.bDateEdit
    Friend WithEvents BTextEditZamestnanec As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
