<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelTokenEmailAdresy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelTokenEmailAdresy))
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
        Me.TokenEdit1.Location = New System.Drawing.Point(96, 1)
        Me.TokenEdit1.Name = "TokenEdit1"
        Me.TokenEdit1.Properties.DeleteTokenOnGlyphClick = DevExpress.Utils.DefaultBoolean.[False]
        Me.TokenEdit1.Properties.DropDownShowMode = DevExpress.XtraEditors.TokenEditDropDownShowMode.Outlook
        Me.TokenEdit1.Properties.EditMode = DevExpress.XtraEditors.TokenEditMode.TokenList
        Me.TokenEdit1.Properties.EditValueSeparatorChar = ";"c
        Me.TokenEdit1.Properties.Separators.AddRange(New String() {";", ",", " "})
        Me.TokenEdit1.Size = New System.Drawing.Size(339, 20)
        Me.TokenEdit1.TabIndex = 0
        '
        'BDropDownButton1
        '
        Me.BDropDownButton1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BDropDownButton1.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.BDropDownButton1.ImageOptions.Image = My.Resources.BO_Contact
        Me.BDropDownButton1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BDropDownButton1.ImageOptions.ImageToTextIndent = 10
        Me.BDropDownButton1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopRight
        Me.BDropDownButton1.Location = New System.Drawing.Point(0, 0)
        Me.BDropDownButton1.MaximumSize = New System.Drawing.Size(100, 22)
        Me.BDropDownButton1.Name = "BDropDownButton1"
        Me.BDropDownButton1.Size = New System.Drawing.Size(90, 22)
        Me.BDropDownButton1.TabIndex = 4
        Me.BDropDownButton1.Text = resources.GetString("BDropDownButton1.Text")
        '
        'uPanelTokenEmailAdresy
        '
        Me.Controls.Add(Me.BDropDownButton1)
        Me.Controls.Add(Me.TokenEdit1)
        Me.Name = "uPanelTokenEmailAdresy"
        Me.Size = New System.Drawing.Size(436, 22)
        CType(Me.TokenEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TokenEdit1 As DevExpress.XtraEditors.TokenEdit
    Friend WithEvents BDropDownButton1 As ObneDor.Fw.Win.bDropDownButton

End Class
