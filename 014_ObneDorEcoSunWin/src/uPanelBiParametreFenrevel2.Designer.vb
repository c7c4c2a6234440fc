<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelBiParametreFenrevel2
    Inherits uPanelBiParametreBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelBiParametreFenrevel2))
        Me.BCheckEditAktDatum = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.layKDatumu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditUhradene = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblDatum = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BCheckEditNapocetMarze = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlNapocetMarze = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditMarzaOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditMarzaDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAktDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKDatumu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUhradene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNapocetMarze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlNapocetMarze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditMarzaOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditMarzaOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditMarzaDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditMarzaDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditMarzaDo)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditMarzaOd)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNapocetMarze)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditAktDatum)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditUhradene)
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(742, 169, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Size = New System.Drawing.Size(446, 167)
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.layKDatumu, Me.BLayoutControlItem2, Me.lblDatum, Me.BLayoutControlNapocetMarze, Me.BLayoutControlOd, Me.BLayoutControlDo, Me.EmptySpaceItem2})
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(446, 167)
        '
        'BCheckEditAktDatum
        '
        Me.BCheckEditAktDatum.EnterIndex = 0
        Me.BCheckEditAktDatum.EnterStop = False
        Me.BCheckEditAktDatum.HodnotaAutomatickyPamatat = False
        Me.BCheckEditAktDatum.Location = New System.Drawing.Point(5, 5)
        Me.BCheckEditAktDatum.Name = "BCheckEditAktDatum"
        Me.BCheckEditAktDatum.Properties.Caption = resources.GetString("BCheckEditAktDatum.Properties.Caption")
        Me.BCheckEditAktDatum.Size = New System.Drawing.Size(67, 19)
        Me.BCheckEditAktDatum.StyleController = Me.BLayoutControlMain
        Me.BCheckEditAktDatum.TabIndex = 4
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditAktDatum
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.MaxSize = New System.Drawing.Size(77, 29)
        Me.BLayoutControlItem1.MinSize = New System.Drawing.Size(77, 29)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(77, 30)
        Me.BLayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 89)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(446, 78)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Location = New System.Drawing.Point(82, 5)
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(90, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatum.TabIndex = 5
        '
        'layKDatumu
        '
        Me.layKDatumu.Control = Me.BDateEditDatum
        Me.layKDatumu.Location = New System.Drawing.Point(77, 0)
        Me.layKDatumu.Name = "layKDatumu"
        Me.layKDatumu.Size = New System.Drawing.Size(100, 30)
        Me.layKDatumu.Text = resources.GetString("layKDatumu.Text")
        Me.layKDatumu.TextSize = New System.Drawing.Size(0, 0)
        Me.layKDatumu.TextVisible = False
        '
        'BCheckEditUhradene
        '
        Me.BCheckEditUhradene.EnterIndex = 0
        Me.BCheckEditUhradene.EnterStop = False
        Me.BCheckEditUhradene.HodnotaAutomatickyPamatat = False
        Me.BCheckEditUhradene.Location = New System.Drawing.Point(5, 35)
        Me.BCheckEditUhradene.Name = "BCheckEditUhradene"
        Me.BCheckEditUhradene.Properties.Caption = resources.GetString("BCheckEditUhradene.Properties.Caption")
        Me.BCheckEditUhradene.Size = New System.Drawing.Size(436, 19)
        Me.BCheckEditUhradene.StyleController = Me.BLayoutControlMain
        Me.BCheckEditUhradene.TabIndex = 4
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditUhradene
        Me.BLayoutControlItem2.CustomizationFormText = "BLayoutControlItem1"
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(446, 29)
        Me.BLayoutControlItem2.Text = "BLayoutControlItem1"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'lblDatum
        '
        Me.lblDatum.AllowHotTrack = False
        Me.lblDatum.Location = New System.Drawing.Point(177, 0)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(269, 30)
        Me.lblDatum.Text = " "
        Me.lblDatum.TextSize = New System.Drawing.Size(3, 13)
        '
        'BCheckEditNapocetMarze
        '
        Me.BCheckEditNapocetMarze.EnterIndex = 0
        Me.BCheckEditNapocetMarze.EnterStop = False
        Me.BCheckEditNapocetMarze.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNapocetMarze.Location = New System.Drawing.Point(5, 64)
        Me.BCheckEditNapocetMarze.Name = "BCheckEditNapocetMarze"
        Me.BCheckEditNapocetMarze.Properties.Caption = resources.GetString("BCheckEditNapocetMarze.Properties.Caption")
        Me.BCheckEditNapocetMarze.Size = New System.Drawing.Size(153, 19)
        Me.BCheckEditNapocetMarze.StyleController = Me.BLayoutControlMain
        Me.BCheckEditNapocetMarze.TabIndex = 6
        '
        'BLayoutControlNapocetMarze
        '
        Me.BLayoutControlNapocetMarze.Control = Me.BCheckEditNapocetMarze
        Me.BLayoutControlNapocetMarze.Location = New System.Drawing.Point(0, 59)
        Me.BLayoutControlNapocetMarze.Name = "BLayoutControlNapocetMarze"
        Me.BLayoutControlNapocetMarze.Size = New System.Drawing.Size(163, 30)
        Me.BLayoutControlNapocetMarze.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlNapocetMarze.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlNapocetMarze.TextToControlDistance = 0
        Me.BLayoutControlNapocetMarze.TextVisible = False
        Me.BLayoutControlNapocetMarze.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BDateEditMarzaOd
        '
        Me.BDateEditMarzaOd.EditValue = Nothing
        Me.BDateEditMarzaOd.EnterIndex = 0
        Me.BDateEditMarzaOd.EnterStop = False
        Me.BDateEditMarzaOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditMarzaOd.Location = New System.Drawing.Point(187, 64)
        Me.BDateEditMarzaOd.Name = "BDateEditMarzaOd"
        Me.BDateEditMarzaOd.NoUpAndDown = True
        Me.BDateEditMarzaOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK)})
        Me.BDateEditMarzaOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK)})
        Me.BDateEditMarzaOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditMarzaOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditMarzaOd.Size = New System.Drawing.Size(94, 20)
        Me.BDateEditMarzaOd.StyleController = Me.BLayoutControlMain
        Me.BDateEditMarzaOd.TabIndex = 7
        '
        'BLayoutControlOd
        '
        Me.BLayoutControlOd.Control = Me.BDateEditMarzaOd
        Me.BLayoutControlOd.Location = New System.Drawing.Point(163, 59)
        Me.BLayoutControlOd.Name = "BLayoutControlOd"
        Me.BLayoutControlOd.Size = New System.Drawing.Size(123, 30)
        Me.BLayoutControlOd.Text = resources.GetString("BLayoutControlOd.Text")
        Me.BLayoutControlOd.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlOd.TextSize = New System.Drawing.Size(14, 13)
        Me.BLayoutControlOd.TextToControlDistance = 5
        '
        'BDateEditMarzaDo
        '
        Me.BDateEditMarzaDo.EditValue = Nothing
        Me.BDateEditMarzaDo.EnterIndex = 0
        Me.BDateEditMarzaDo.EnterStop = False
        Me.BDateEditMarzaDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditMarzaDo.Location = New System.Drawing.Point(309, 64)
        Me.BDateEditMarzaDo.Name = "BDateEditMarzaDo"
        Me.BDateEditMarzaDo.NoUpAndDown = True
        Me.BDateEditMarzaDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK)})
        Me.BDateEditMarzaDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK)})
        Me.BDateEditMarzaDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditMarzaDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditMarzaDo.Size = New System.Drawing.Size(95, 20)
        Me.BDateEditMarzaDo.StyleController = Me.BLayoutControlMain
        Me.BDateEditMarzaDo.TabIndex = 8
        '
        'BLayoutControlDo
        '
        Me.BLayoutControlDo.Control = Me.BDateEditMarzaDo
        Me.BLayoutControlDo.Location = New System.Drawing.Point(286, 59)
        Me.BLayoutControlDo.Name = "BLayoutControlDo"
        Me.BLayoutControlDo.Size = New System.Drawing.Size(123, 30)
        Me.BLayoutControlDo.Text = resources.GetString("BLayoutControlDo.Text")
        Me.BLayoutControlDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlDo.TextSize = New System.Drawing.Size(13, 13)
        Me.BLayoutControlDo.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(409, 59)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(37, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'uPanelBiParametreFenrevel2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uPanelBiParametreFenrevel2"
        Me.Size = New System.Drawing.Size(446, 167)
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAktDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKDatumu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUhradene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNapocetMarze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlNapocetMarze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditMarzaOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditMarzaOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditMarzaDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditMarzaDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCheckEditAktDatum As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents layKDatumu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditUhradene As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblDatum As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditNapocetMarze As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlNapocetMarze As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditMarzaDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditMarzaOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem

End Class
