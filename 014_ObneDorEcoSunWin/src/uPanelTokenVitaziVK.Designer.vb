<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelTokenVitaziVK
    Inherits ObneDor.Fw.Win.bXtraUserControl

    'Control overrides dispose to clean up the component list.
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
        Me.BTokenEditVitaziVK = New DevExpress.XtraEditors.TokenEdit()
        Me.BDropDownButtonVitaziVK = New Fw.Win.bDropDownButton()
        CType(Me.BTokenEditVitaziVK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BTokenEditVitaziVK
        '
        Me.BTokenEditVitaziVK.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTokenEditVitaziVK.Location = New System.Drawing.Point(0, 0)
        Me.BTokenEditVitaziVK.Name = "BTokenEditVitaziVK"
        Me.BTokenEditVitaziVK.Properties.Separators.AddRange(New String() {","})
        Me.BTokenEditVitaziVK.Size = New System.Drawing.Size(178, 20)
        Me.BTokenEditVitaziVK.TabIndex = 0
        '
        'BDropDownButtonVitaziVK
        '
        Me.BDropDownButtonVitaziVK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BDropDownButtonVitaziVK.Image = My.Resources.Resources.BO_Organization
        Me.BDropDownButtonVitaziVK.Location = New System.Drawing.Point(187, 0)
        Me.BDropDownButtonVitaziVK.Name = "BDropDownButtonVitaziVK"
        Me.BDropDownButtonVitaziVK.Size = New System.Drawing.Size(45, 20)
        Me.BDropDownButtonVitaziVK.TabIndex = 1
        '
        'uPanelTokenVitaziVK
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.BDropDownButtonVitaziVK)
        Me.Controls.Add(Me.BTokenEditVitaziVK)
        Me.Name = "uPanelTokenVitaziVK"
        Me.Size = New System.Drawing.Size(232, 20)
        CType(Me.BTokenEditVitaziVK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BTokenEditVitaziVK As DevExpress.XtraEditors.TokenEdit
    Friend WithEvents BDropDownButtonVitaziVK As Fw.Win.bDropDownButton

End Class
