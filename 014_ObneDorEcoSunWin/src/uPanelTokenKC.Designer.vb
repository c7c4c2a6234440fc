<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelTokenKC
    Inherits ObneDor.Fw.Win.bXtraUserControl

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
        Me.TokenEdit1 = New DevExpress.XtraEditors.TokenEdit()
        Me.BDropDownButton1 = New ObneDor.Fw.Win.bDropDownButton()
        CType(Me.TokenEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TokenEdit1
        '
        Me.TokenEdit1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TokenEdit1.EditValue = ""
        Me.TokenEdit1.Location = New System.Drawing.Point(45, 0)
        Me.TokenEdit1.Name = "TokenEdit1"
        Me.TokenEdit1.Properties.EditValueSeparatorChar = Global.Microsoft.VisualBasic.ChrW(59)
        Me.TokenEdit1.Properties.MaxExpandLines = 12
        Me.TokenEdit1.Properties.PopupPanelOptions.ShowMode = DevExpress.XtraEditors.TokenEditPopupPanelShowMode.OnClick
        Me.TokenEdit1.Properties.Separators.AddRange(New String() {";"})
        Me.TokenEdit1.Size = New System.Drawing.Size(245, 20)
        Me.TokenEdit1.TabIndex = 0
        '
        'BDropDownButton1
        '
        Me.BDropDownButton1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BDropDownButton1.Image = My.Resources.BO_Contact
        Me.BDropDownButton1.Location = New System.Drawing.Point(0, 0)
        Me.BDropDownButton1.MaximumSize = New System.Drawing.Size(100, 20)
        Me.BDropDownButton1.Name = "BDropDownButton1"
        Me.BDropDownButton1.Size = New System.Drawing.Size(41, 20)
        Me.BDropDownButton1.TabIndex = 4
        '
        'uPanelTokenKC
        '
        Me.Controls.Add(Me.BDropDownButton1)
        Me.Controls.Add(Me.TokenEdit1)
        Me.Name = "uPanelTokenKC"
        Me.Size = New System.Drawing.Size(290, 20)
        CType(Me.TokenEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TokenEdit1 As DevExpress.XtraEditors.TokenEdit
    Friend WithEvents BDropDownButton1 As ObneDor.Fw.Win.bDropDownButton
End Class
