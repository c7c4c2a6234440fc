Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TlacakPuVlastneVykazy
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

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
        Me.EditDoklad = New ObneDor.Fw.Win.bLookUpEdit()
        Me.LayoutDoklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EditPolozkovite = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutPolozkovite = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDoklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditPolozkovite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPolozkovite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.EditPolozkovite)
        Me.BLayoutControl1.Controls.Add(Me.EditDoklad)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutDoklad, Me.EmptySpaceItem1, Me.LayoutPolozkovite})
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'EditDoklad
        '
        Me.EditDoklad.DajLenPrezeranie = False
        Me.EditDoklad.EditValueObject = Nothing
        Me.EditDoklad.EnterIndex = 0
        Me.EditDoklad.EnterStop = False
        Me.EditDoklad.HodnotaAutomatickyPamatat = False
        Me.EditDoklad.Location = New System.Drawing.Point(42, 5)
        Me.EditDoklad.Name = "EditDoklad"
        Me.EditDoklad.NoCriteriaAutoHodnota = False
        Me.EditDoklad.NoUpAndDown = True
        Me.EditDoklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.EditDoklad.Size = New System.Drawing.Size(554, 20)
        Me.EditDoklad.StyleController = Me.BLayoutControl1
        Me.EditDoklad.TabIndex = 4
        Me.EditDoklad.VypniTriBodkyTlacitka = False
        '
        'LayoutDoklad
        '
        Me.LayoutDoklad.Control = Me.EditDoklad
        Me.LayoutDoklad.Location = New System.Drawing.Point(0, 0)
        Me.LayoutDoklad.Name = "LayoutDoklad"
        Me.LayoutDoklad.Size = New System.Drawing.Size(601, 30)
        Me.LayoutDoklad.Text = "Výkaz:"
        Me.LayoutDoklad.TextSize = New System.Drawing.Size(32, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 60)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 323)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditPolozkovite
        '
        Me.EditPolozkovite.EnterIndex = 0
        Me.EditPolozkovite.EnterStop = False
        Me.EditPolozkovite.HodnotaAutomatickyPamatat = False
        Me.EditPolozkovite.Location = New System.Drawing.Point(5, 35)
        Me.EditPolozkovite.Name = "EditPolozkovite"
        Me.EditPolozkovite.Properties.Caption = "Tlačiť položkovite"
        Me.EditPolozkovite.Size = New System.Drawing.Size(591, 20)
        Me.EditPolozkovite.StyleController = Me.BLayoutControl1
        Me.EditPolozkovite.TabIndex = 5
        '
        'LayoutPolozkovite
        '
        Me.LayoutPolozkovite.Control = Me.EditPolozkovite
        Me.LayoutPolozkovite.Location = New System.Drawing.Point(0, 30)
        Me.LayoutPolozkovite.Name = "LayoutPolozkovite"
        Me.LayoutPolozkovite.Size = New System.Drawing.Size(601, 30)
        Me.LayoutPolozkovite.Text = "Tlačiť položkovite"
        Me.LayoutPolozkovite.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutPolozkovite.TextVisible = False
        Me.LayoutPolozkovite.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'TlacakPuVlastneVykazy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "TlacakPuVlastneVykazy"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDoklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditPolozkovite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPolozkovite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents EditDoklad As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutDoklad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EditPolozkovite As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutPolozkovite As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
