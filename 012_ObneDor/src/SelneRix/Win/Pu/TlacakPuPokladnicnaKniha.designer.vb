Namespace SelneRix.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TlacakPuPokladnicnaKniha
    Inherits TlacakSelneRix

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
        Me.BDateEditOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BDateEditDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLookUpEditPokladna = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLayoutControlPokladna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditNamiestoOrgTlacitPoznamku = New ObneDor.Fw.Win.bCheckEdit()
        Me.layNamiestoOrgTlacitPoznamku = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPokladna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlPokladna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNamiestoOrgTlacitPoznamku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNamiestoOrgTlacitPoznamku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNamiestoOrgTlacitPoznamku)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPokladna)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOd)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-1032, 104, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlOd, Me.EmptySpaceItem1, Me.BLayoutControlDo, Me.EmptySpaceItem2, Me.BLayoutControlPokladna, Me.layNamiestoOrgTlacitPoznamku})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'BDateEditOd
        '
        Me.BDateEditOd.EditValue = Nothing
        Me.BDateEditOd.EnterIndex = 0
        Me.BDateEditOd.EnterStop = False
        Me.BDateEditOd.HodnotaAutomatickyPamatat = True
        Me.BDateEditOd.Location = New System.Drawing.Point(24, 35)
        Me.BDateEditOd.Name = "BDateEditOd"
        Me.BDateEditOd.NoUpAndDown = True
        Me.BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOd.Size = New System.Drawing.Size(128, 20)
        Me.BDateEditOd.StyleController = Me.BLayoutControl1
        Me.BDateEditOd.TabIndex = 4
        '
        'BLayoutControlOd
        '
        Me.BLayoutControlOd.Control = Me.BDateEditOd
        Me.BLayoutControlOd.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlOd.Name = "BLayoutControlOd"
        Me.BLayoutControlOd.Size = New System.Drawing.Size(157, 30)
        Me.BLayoutControlOd.Text = "Od"
        Me.BLayoutControlOd.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlOd.TextSize = New System.Drawing.Size(14, 13)
        Me.BLayoutControlOd.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 90)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 293)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BDateEditDo
        '
        Me.BDateEditDo.EditValue = Nothing
        Me.BDateEditDo.EnterIndex = 0
        Me.BDateEditDo.EnterStop = False
        Me.BDateEditDo.HodnotaAutomatickyPamatat = True
        Me.BDateEditDo.Location = New System.Drawing.Point(181, 35)
        Me.BDateEditDo.Name = "BDateEditDo"
        Me.BDateEditDo.NoUpAndDown = True
        Me.BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDo.Size = New System.Drawing.Size(130, 20)
        Me.BDateEditDo.StyleController = Me.BLayoutControl1
        Me.BDateEditDo.TabIndex = 5
        '
        'BLayoutControlDo
        '
        Me.BLayoutControlDo.Control = Me.BDateEditDo
        Me.BLayoutControlDo.Location = New System.Drawing.Point(157, 30)
        Me.BLayoutControlDo.Name = "BLayoutControlDo"
        Me.BLayoutControlDo.Size = New System.Drawing.Size(159, 30)
        Me.BLayoutControlDo.Text = "Do"
        Me.BLayoutControlDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlDo.TextSize = New System.Drawing.Size(14, 13)
        Me.BLayoutControlDo.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(316, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(285, 90)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLookUpEditPokladna
        '
        Me.BLookUpEditPokladna.DajLenPrezeranie = False
        Me.BLookUpEditPokladna.EditValueObject = Nothing
        Me.BLookUpEditPokladna.EnterIndex = 0
        Me.BLookUpEditPokladna.EnterStop = False
        Me.BLookUpEditPokladna.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditPokladna.Location = New System.Drawing.Point(53, 5)
        Me.BLookUpEditPokladna.Name = "BLookUpEditPokladna"
        Me.BLookUpEditPokladna.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPokladna.NoUpAndDown = True
        Me.BLookUpEditPokladna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditPokladna.Size = New System.Drawing.Size(258, 20)
        Me.BLookUpEditPokladna.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPokladna.TabIndex = 7
        Me.BLookUpEditPokladna.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlPokladna
        '
        Me.BLayoutControlPokladna.Control = Me.BLookUpEditPokladna
        Me.BLayoutControlPokladna.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlPokladna.Name = "BLayoutControlPokladna"
        Me.BLayoutControlPokladna.Size = New System.Drawing.Size(316, 30)
        Me.BLayoutControlPokladna.Text = "Pokladňa"
        Me.BLayoutControlPokladna.TextSize = New System.Drawing.Size(43, 13)
        '
        'BCheckEditNamiestoOrgTlacitPoznamku
        '
        Me.BCheckEditNamiestoOrgTlacitPoznamku.EnterIndex = 0
        Me.BCheckEditNamiestoOrgTlacitPoznamku.EnterStop = False
        Me.BCheckEditNamiestoOrgTlacitPoznamku.HodnotaAutomatickyPamatat = True
        Me.BCheckEditNamiestoOrgTlacitPoznamku.Location = New System.Drawing.Point(5, 65)
        Me.BCheckEditNamiestoOrgTlacitPoznamku.Name = "BCheckEditNamiestoOrgTlacitPoznamku"
        Me.BCheckEditNamiestoOrgTlacitPoznamku.Properties.Caption = "Namiesto organizácie tlačiť poznámku z prvej položky"
        Me.BCheckEditNamiestoOrgTlacitPoznamku.Size = New System.Drawing.Size(306, 20)
        Me.BCheckEditNamiestoOrgTlacitPoznamku.StyleController = Me.BLayoutControl1
        Me.BCheckEditNamiestoOrgTlacitPoznamku.TabIndex = 8
        '
        'layNamiestoOrgTlacitPoznamku
        '
        Me.layNamiestoOrgTlacitPoznamku.Control = Me.BCheckEditNamiestoOrgTlacitPoznamku
        Me.layNamiestoOrgTlacitPoznamku.Location = New System.Drawing.Point(0, 60)
        Me.layNamiestoOrgTlacitPoznamku.Name = "layNamiestoOrgTlacitPoznamku"
        Me.layNamiestoOrgTlacitPoznamku.Size = New System.Drawing.Size(316, 30)
        Me.layNamiestoOrgTlacitPoznamku.Text = "Namiesto organizácie tlačiť poznámku z prvej položky"
        Me.layNamiestoOrgTlacitPoznamku.TextSize = New System.Drawing.Size(0, 0)
        Me.layNamiestoOrgTlacitPoznamku.TextVisible = False
        '
        'TlacakPuPokladnicnaKniha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "TlacakPuPokladnicnaKniha"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPokladna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlPokladna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNamiestoOrgTlacitPoznamku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNamiestoOrgTlacitPoznamku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BDateEditDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditPokladna As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlPokladna As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNamiestoOrgTlacitPoznamku As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layNamiestoOrgTlacitPoznamku As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
