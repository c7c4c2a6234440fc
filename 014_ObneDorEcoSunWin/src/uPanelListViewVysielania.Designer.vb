<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelListViewVysielania
    Inherits ObneDor.Fw.Win.uPanelListView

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
        CType(Me.ButtonEditLv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListViewSun
        '
        Me.ListViewSun.Size = New System.Drawing.Size(250, 100)
        '
        'ButtonEditLv
        '
        Me.ButtonEditLv.Location = New System.Drawing.Point(191, 84)
        '
        'uPanelListViewVysielania
        '
        Me.Name = "uPanelListViewVysielania"
        Me.Size = New System.Drawing.Size(250, 100)
        CType(Me.ButtonEditLv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
