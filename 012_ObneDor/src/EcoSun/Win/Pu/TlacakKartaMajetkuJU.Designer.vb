Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakKartaMajetkuJU
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'Form's overrides dispose to clean up the component list.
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
        Me.SposobVyberuZaznamov = New ObneDor.Fw.Win.bRadioGroupVyberZGridu()
        Me.LayoutZaznamyPreTlac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SposobVyberuZaznamov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZaznamyPreTlac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.SposobVyberuZaznamov)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(648, 128, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutZaznamyPreTlac, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'SposobVyberuZaznamov
        '
        Me.SposobVyberuZaznamov.HodnotaAutomatickyPamatat = False
        Me.SposobVyberuZaznamov.Location = New System.Drawing.Point(5, 5)
        Me.SposobVyberuZaznamov.Name = "SposobVyberuZaznamov"
        Me.SposobVyberuZaznamov.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SposobVyberuZaznamov.Properties.Appearance.Options.UseBackColor = True
        Me.SposobVyberuZaznamov.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SposobVyberuZaznamov.Properties.Columns = 2
        Me.SposobVyberuZaznamov.Size = New System.Drawing.Size(591, 62)
        Me.SposobVyberuZaznamov.StyleController = Me.BLayoutControl1
        Me.SposobVyberuZaznamov.TabIndex = 4
        '
        'LayoutZaznamyPreTlac
        '
        Me.LayoutZaznamyPreTlac.Control = Me.SposobVyberuZaznamov
        Me.LayoutZaznamyPreTlac.Location = New System.Drawing.Point(0, 0)
        Me.LayoutZaznamyPreTlac.Name = "LayoutZaznamyPreTlac"
        Me.LayoutZaznamyPreTlac.Size = New System.Drawing.Size(601, 72)
        Me.LayoutZaznamyPreTlac.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutZaznamyPreTlac.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 311)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'TlacakKartaMajetkuJU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "TlacakKartaMajetkuJU"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SposobVyberuZaznamov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZaznamyPreTlac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SposobVyberuZaznamov As Fw.Win.bRadioGroupVyberZGridu
    Friend WithEvents LayoutZaznamyPreTlac As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
