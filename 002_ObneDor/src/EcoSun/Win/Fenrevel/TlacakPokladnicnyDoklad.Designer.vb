Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TlacakPokladnicnyDoklad
    Inherits TlacakEcoSun

    'Control overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BRadioGroupDruhZostavyPD = New ObneDor.Fw.Win.bRadioGroup()
        Me.layDruhZostavyPD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupDruhZostavyPD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDruhZostavyPD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupDruhZostavyPD)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(427, 501, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layDruhZostavyPD, Me.BEmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'BRadioGroupDruhZostavyPD
        '
        Me.BRadioGroupDruhZostavyPD.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupDruhZostavyPD.Location = New System.Drawing.Point(5, 5)
        Me.BRadioGroupDruhZostavyPD.MaximumSize = New System.Drawing.Size(591, 60)
        Me.BRadioGroupDruhZostavyPD.MinimumSize = New System.Drawing.Size(591, 60)
        Me.BRadioGroupDruhZostavyPD.Name = "BRadioGroupDruhZostavyPD"
        Me.BRadioGroupDruhZostavyPD.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupDruhZostavyPD.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupDruhZostavyPD.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupDruhZostavyPD.Size = New System.Drawing.Size(591, 60)
        Me.BRadioGroupDruhZostavyPD.StyleController = Me.BLayoutControl1
        Me.BRadioGroupDruhZostavyPD.TabIndex = 4
        '
        'layDruhZostavyPD
        '
        Me.layDruhZostavyPD.Control = Me.BRadioGroupDruhZostavyPD
        Me.layDruhZostavyPD.CustomizationFormText = "Druh zostavy PD"
        Me.layDruhZostavyPD.Location = New System.Drawing.Point(0, 0)
        Me.layDruhZostavyPD.Name = "layDruhZostavyPD"
        Me.layDruhZostavyPD.Size = New System.Drawing.Size(601, 70)
        Me.layDruhZostavyPD.Text = "Druh zostavy PD"
        Me.layDruhZostavyPD.TextSize = New System.Drawing.Size(0, 0)
        Me.layDruhZostavyPD.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 50)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(601, 333)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'TlacakPokladnicnyDoklad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.Name = "TlacakPokladnicnyDoklad"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupDruhZostavyPD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDruhZostavyPD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BRadioGroupDruhZostavyPD As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents layDruhZostavyPD As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
