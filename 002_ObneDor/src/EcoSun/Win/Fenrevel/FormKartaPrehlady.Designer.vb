Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormKartaPrehlady
    Inherits FormPrehladyBase

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        CType(Me.BTextEditTovarSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazovKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BTextEditTovarSkupina
        '
        Me.BTextEditTovarSkupina.Location = New System.Drawing.Point(480, 12)
        Me.BTextEditTovarSkupina.Size = New System.Drawing.Size(125, 20)
        '
        'BTextEditNazovKarty
        '
        Me.BTextEditNazovKarty.Size = New System.Drawing.Size(527, 20)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Size = New System.Drawing.Size(195, 24)
        '
        'FormKartaPrehlady
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1049, 573)
        Me.IconOptions.Image = Global.ObneDor.My.Resources.Resources.SkladTovar
        Me.MinimumSize = New System.Drawing.Size(606, 407)
        Me.Name = "FormKartaPrehlady"
        Me.Text = "FormKartaPrehlady"
        CType(Me.BTextEditTovarSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazovKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
