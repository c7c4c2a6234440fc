Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TlacakKnihaFakturPouzivatelia
    Inherits TlacakKnihaFaktur

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedComboEditOrganizacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutOrganizacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPrevadzky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CheckedComboEditOrganizacie
        '
        Me.CheckedComboEditOrganizacie.Name = "CheckedComboEditPouzivatelia"
        Me.CheckedComboEditOrganizacie.Properties.NullText = "Všetci používatelia"
        Me.CheckedComboEditOrganizacie.Properties.NullValuePrompt = "Všetci používatelia"
        '
        'LayoutOrganizacie
        '
        Me.LayoutOrganizacie.Text = "Používatelia"
        '
        'LayoutPrevadzky
        '
        Me.LayoutPrevadzky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'TlacakKnihaFakturPouzivatelia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "TlacakKnihaFakturPouzivatelia"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboEditOrganizacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutOrganizacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPrevadzky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
