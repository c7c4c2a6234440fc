Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VyberTypuCeny
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BCheckEditSDph = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditCenovaHladina = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BDateEditDatumPodKDnesnemuDatumu = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditKDnesnemuDatumu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        CType(Me.BCheckEditSDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditCenovaHladina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPodKDnesnemuDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPodKDnesnemuDatumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKDnesnemuDatumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BCheckEditSDph
        '
        Me.BCheckEditSDph.EnterIndex = 0
        Me.BCheckEditSDph.EnterStop = False
        Me.BCheckEditSDph.HodnotaAutomatickyPamatat = False
        Me.BCheckEditSDph.Location = New System.Drawing.Point(121, 27)
        Me.BCheckEditSDph.Name = "BCheckEdit2"
        Me.BCheckEditSDph.Properties.Caption = "s DPH"
        Me.BCheckEditSDph.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.BCheckEditSDph.Size = New System.Drawing.Size(72, 19)
        Me.BCheckEditSDph.TabIndex = 12
        '
        'BImageComboBoxEditCenovaHladina
        '
        Me.BImageComboBoxEditCenovaHladina.EnterIndex = 0
        Me.BImageComboBoxEditCenovaHladina.EnterStop = False
        Me.BImageComboBoxEditCenovaHladina.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditCenovaHladina.Location = New System.Drawing.Point(13, 26)
        Me.BImageComboBoxEditCenovaHladina.Name = "BImageComboBoxEdit1"
        Me.BImageComboBoxEditCenovaHladina.NoUpAndDown = True
        Me.BImageComboBoxEditCenovaHladina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditCenovaHladina.Size = New System.Drawing.Size(100, 20)
        Me.BImageComboBoxEditCenovaHladina.TabIndex = 10
        '
        'BDateEditDatumPodKDnesnemuDatumu
        '
        Me.BDateEditDatumPodKDnesnemuDatumu.EditValue = Nothing
        Me.BDateEditDatumPodKDnesnemuDatumu.EnterIndex = 0
        Me.BDateEditDatumPodKDnesnemuDatumu.EnterStop = False
        Me.BDateEditDatumPodKDnesnemuDatumu.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumPodKDnesnemuDatumu.Location = New System.Drawing.Point(13, 85)
        Me.BDateEditDatumPodKDnesnemuDatumu.Name = "BDateEdit1"
        Me.BDateEditDatumPodKDnesnemuDatumu.NoUpAndDown = True
        Me.BDateEditDatumPodKDnesnemuDatumu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumPodKDnesnemuDatumu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumPodKDnesnemuDatumu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumPodKDnesnemuDatumu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumPodKDnesnemuDatumu.Size = New System.Drawing.Size(161, 20)
        Me.BDateEditDatumPodKDnesnemuDatumu.TabIndex = 8
        '
        'BCheckEditKDnesnemuDatumu
        '
        Me.BCheckEditKDnesnemuDatumu.EnterIndex = 0
        Me.BCheckEditKDnesnemuDatumu.EnterStop = False
        Me.BCheckEditKDnesnemuDatumu.HodnotaAutomatickyPamatat = False
        Me.BCheckEditKDnesnemuDatumu.Location = New System.Drawing.Point(11, 60)
        Me.BCheckEditKDnesnemuDatumu.Name = "BCheckEdit1"
        Me.BCheckEditKDnesnemuDatumu.Properties.Caption = "K dnešnému dátumu"
        Me.BCheckEditKDnesnemuDatumu.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.BCheckEditKDnesnemuDatumu.Size = New System.Drawing.Size(163, 19)
        Me.BCheckEditKDnesnemuDatumu.TabIndex = 7
        '
        'BLabelControl1
        '
        Me.BLabelControl1.FontAutoSize = False
        Me.BLabelControl1.Location = New System.Drawing.Point(13, 7)
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.Size = New System.Drawing.Size(89, 13)
        Me.BLabelControl1.TabIndex = 14
        Me.BLabelControl1.Text = "Zobrazovaná cena"
        '
        'VyberTypuCeny
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.BLabelControl1)
        Me.Controls.Add(Me.BCheckEditSDph)
        Me.Controls.Add(Me.BImageComboBoxEditCenovaHladina)
        Me.Controls.Add(Me.BDateEditDatumPodKDnesnemuDatumu)
        Me.Controls.Add(Me.BCheckEditKDnesnemuDatumu)
        Me.Name = "VyberTypuCeny"
        Me.Size = New System.Drawing.Size(196, 117)
        CType(Me.BCheckEditSDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditCenovaHladina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPodKDnesnemuDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPodKDnesnemuDatumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKDnesnemuDatumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BCheckEditSDph As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BImageComboBoxEditCenovaHladina As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BDateEditDatumPodKDnesnemuDatumu As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCheckEditKDnesnemuDatumu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLabelControl1 As ObneDor.Fw.Win.bLabelControl

End Class
End Namespace
