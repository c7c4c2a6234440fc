<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class bLangImage
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(bLangImage))
        Me.BPictureEdit1 = New ObneDor.Fw.Win.bPictureEdit()
        CType(Me.BPictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BPictureEdit1
        '
        Me.BPictureEdit1.EditValue = My.Resources.Flag_SK
        resources.ApplyResources(Me.BPictureEdit1, "BPictureEdit1")
        Me.BPictureEdit1.Name = "BPictureEdit1"
        Me.BPictureEdit1.Properties.Appearance.BackColor = CType(resources.GetObject("BPictureEdit1.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.BPictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.BPictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BPictureEdit1.Properties.ShowMenu = False
        '
        'bLangImage
        '
        Me.Controls.Add(Me.BPictureEdit1)
        Me.Name = "bLangImage"
        resources.ApplyResources(Me, "$this")
        CType(Me.BPictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents BPictureEdit1 As bPictureEdit
End Class
