Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakKartaMajetku
    Inherits TlacakEcoSun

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
        Me.SposobVyberuZaznamov = New ObneDor.Fw.Win.bRadioGroupVyberZGridu()
        Me.LayoutZaznamyPreTlac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.CheckEditPrehladMesacnychOdpisov = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SposobVyberuZaznamov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZaznamyPreTlac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditPrehladMesacnychOdpisov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.CheckEditPrehladMesacnychOdpisov)
        Me.BLayoutControl1.Controls.Add(Me.SposobVyberuZaznamov)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(648, 128, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutZaznamyPreTlac, Me.BLayoutControlItem2, Me.EmptySpaceItem1})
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
        'CheckEditPrehladMesacnychOdpisov
        '
        Me.CheckEditPrehladMesacnychOdpisov.EnterIndex = 0
        Me.CheckEditPrehladMesacnychOdpisov.EnterStop = False
        Me.CheckEditPrehladMesacnychOdpisov.HodnotaAutomatickyPamatat = False
        Me.CheckEditPrehladMesacnychOdpisov.Location = New System.Drawing.Point(8, 77)
        Me.CheckEditPrehladMesacnychOdpisov.Name = "CheckEditPrehladMesacnychOdpisov"
        Me.CheckEditPrehladMesacnychOdpisov.Properties.Caption = "Prehľad mesačných účtovných odpisov"
        Me.CheckEditPrehladMesacnychOdpisov.Size = New System.Drawing.Size(588, 19)
        Me.CheckEditPrehladMesacnychOdpisov.StyleController = Me.BLayoutControl1
        Me.CheckEditPrehladMesacnychOdpisov.TabIndex = 5
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.CheckEditPrehladMesacnychOdpisov
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 5, 5, 5)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(601, 29)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 101)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 282)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'TlacakKartaMajetku
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "TlacakKartaMajetku"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SposobVyberuZaznamov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZaznamyPreTlac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditPrehladMesacnychOdpisov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CheckEditPrehladMesacnychOdpisov As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents SposobVyberuZaznamov As ObneDor.Fw.Win.bRadioGroupVyberZGridu
    Friend WithEvents LayoutZaznamyPreTlac As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem

End Class
End Namespace
