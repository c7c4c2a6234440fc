Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakPEDL
    Inherits TlacakEcoSun

    'Form overrides dispose to clean up the component list.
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
        Me.BGridLookUpEditRegistracnyList = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlItemKAZUAL = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditRegistracnyList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKAZUAL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditRegistracnyList)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemKAZUAL})
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'BGridLookUpEditRegistracnyList
        '
        Me.BGridLookUpEditRegistracnyList.DetailMember = Nothing
        Me.BGridLookUpEditRegistracnyList.EditValue = "-"
        Me.BGridLookUpEditRegistracnyList.EditValueObject = Nothing
        Me.BGridLookUpEditRegistracnyList.EnterIndex = 0
        Me.BGridLookUpEditRegistracnyList.EnterMoveNextControl = True
        Me.BGridLookUpEditRegistracnyList.EnterStop = False
        Me.BGridLookUpEditRegistracnyList.Funkcie = Nothing
        Me.BGridLookUpEditRegistracnyList.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditRegistracnyList.Location = New System.Drawing.Point(45, 5)
        Me.BGridLookUpEditRegistracnyList.Name = "BGridLookUpEditRegistracnyList"
        Me.BGridLookUpEditRegistracnyList.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditRegistracnyList.NoUpAndDown = False
        Me.BGridLookUpEditRegistracnyList.ParentObject = Nothing
        Me.BGridLookUpEditRegistracnyList.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditRegistracnyList.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditRegistracnyList.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditRegistracnyList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.BGridLookUpEditRegistracnyList.Properties.ImmediatePopup = True
        Me.BGridLookUpEditRegistracnyList.Properties.NullText = "-"
        Me.BGridLookUpEditRegistracnyList.Properties.View = Me.GridView1
        Me.BGridLookUpEditRegistracnyList.Size = New System.Drawing.Size(551, 20)
        Me.BGridLookUpEditRegistracnyList.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditRegistracnyList.TabIndex = 114
        Me.BGridLookUpEditRegistracnyList.ToolTip = "Číselník - F3"
        Me.BGridLookUpEditRegistracnyList.VypniEditTlacitka = True
        Me.BGridLookUpEditRegistracnyList.VypniTriBodkyTlacitka = True
        Me.BGridLookUpEditRegistracnyList.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlItemKAZUAL
        '
        Me.LayoutControlItemKAZUAL.Control = Me.BGridLookUpEditRegistracnyList
        Me.LayoutControlItemKAZUAL.CustomizationFormText = "Prac zmluva"
        Me.LayoutControlItemKAZUAL.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemKAZUAL.Name = "LayoutControlItemKAZUAL"
        Me.LayoutControlItemKAZUAL.Size = New System.Drawing.Size(601, 383)
        Me.LayoutControlItemKAZUAL.Text = "Doklad "
        Me.LayoutControlItemKAZUAL.TextSize = New System.Drawing.Size(35, 13)
        '
        'TlacakPEDL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "TlacakPEDL"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditRegistracnyList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKAZUAL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BGridLookUpEditRegistracnyList As Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemKAZUAL As Fw.Win.bLayoutControlItem
End Class
End Namespace
