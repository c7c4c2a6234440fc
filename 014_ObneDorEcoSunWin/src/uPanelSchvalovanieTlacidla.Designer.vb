<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uPanelSchvalovanieTlacidla
    Inherits ObneDor.Fw.Win.bPanelData

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelSchvalovanieTlacidla))
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSimpleButtonSchvalit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonSchvalitAPosunut = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonPosunutASchvalit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonPresunut = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOdmietnut = New ObneDor.Fw.Win.bSimpleButton()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 106)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(100, 32)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'BSimpleButtonSchvalit
        '
        Me.BSimpleButtonSchvalit.Image = My.Resources.Resources.document_check
        Me.BSimpleButtonSchvalit.Location = New System.Drawing.Point(3, 0)
        Me.BSimpleButtonSchvalit.Name = "BSimpleButtonSchvalit"
        Me.BSimpleButtonSchvalit.Size = New System.Drawing.Size(75, 22)
        Me.BSimpleButtonSchvalit.TabIndex = 0
        Me.BSimpleButtonSchvalit.Text = resources.GetString("BSimpleButtonSchvalit.Text")
        Me.BSimpleButtonSchvalit.ToolTip = resources.GetString("BSimpleButtonSchvalit.ToolTip")
        '
        'BSimpleButtonSchvalitAPosunut
        '
        Me.BSimpleButtonSchvalitAPosunut.Image = My.Resources.Resources.document_arrow_right
        Me.BSimpleButtonSchvalitAPosunut.Location = New System.Drawing.Point(84, 0)
        Me.BSimpleButtonSchvalitAPosunut.Name = "BSimpleButtonSchvalitAPosunut"
        Me.BSimpleButtonSchvalitAPosunut.Size = New System.Drawing.Size(123, 22)
        Me.BSimpleButtonSchvalitAPosunut.TabIndex = 1
        Me.BSimpleButtonSchvalitAPosunut.Text = resources.GetString("BSimpleButtonSchvalitAPosunut.Text")
        Me.BSimpleButtonSchvalitAPosunut.ToolTip = resources.GetString("BSimpleButtonSchvalitAPosunut.ToolTip")
        '
        'BSimpleButtonPosunutASchvalit
        '
        Me.BSimpleButtonPosunutASchvalit.Image = My.Resources.Resources.document_arrow_left
        Me.BSimpleButtonPosunutASchvalit.Location = New System.Drawing.Point(213, 0)
        Me.BSimpleButtonPosunutASchvalit.Name = "BSimpleButtonPosunutASchvalit"
        Me.BSimpleButtonPosunutASchvalit.Size = New System.Drawing.Size(128, 22)
        Me.BSimpleButtonPosunutASchvalit.TabIndex = 2
        Me.BSimpleButtonPosunutASchvalit.Text = resources.GetString("BSimpleButtonPosunutASchvalit.Text")
        Me.BSimpleButtonPosunutASchvalit.ToolTip = resources.GetString("BSimpleButtonPosunutASchvalit.ToolTip")
        '
        'BSimpleButtonPresunut
        '
        Me.BSimpleButtonPresunut.Image = My.Resources.Resources.document_arrow_leftright
        Me.BSimpleButtonPresunut.Location = New System.Drawing.Point(347, 0)
        Me.BSimpleButtonPresunut.Name = "BSimpleButtonPresunut"
        Me.BSimpleButtonPresunut.Size = New System.Drawing.Size(75, 22)
        Me.BSimpleButtonPresunut.TabIndex = 3
        Me.BSimpleButtonPresunut.Text = resources.GetString("BSimpleButtonPresunut.Text")
        Me.BSimpleButtonPresunut.ToolTip = resources.GetString("BSimpleButtonPresunut.ToolTip")
        '
        'BSimpleButtonOdmietnut
        '
        Me.BSimpleButtonOdmietnut.Image = My.Resources.Resources.document_delete2
        Me.BSimpleButtonOdmietnut.Location = New System.Drawing.Point(428, 0)
        Me.BSimpleButtonOdmietnut.Name = "BSimpleButtonOdmietnut"
        Me.BSimpleButtonOdmietnut.Size = New System.Drawing.Size(86, 22)
        Me.BSimpleButtonOdmietnut.TabIndex = 4
        Me.BSimpleButtonOdmietnut.Text = resources.GetString("BSimpleButtonOdmietnut.Text")
        Me.BSimpleButtonOdmietnut.ToolTip = resources.GetString("BSimpleButtonOdmietnut.ToolTip")
        '
        'uPanelSchvalovanieTlacidla
        '
        Me.Controls.Add(Me.BSimpleButtonOdmietnut)
        Me.Controls.Add(Me.BSimpleButtonPresunut)
        Me.Controls.Add(Me.BSimpleButtonPosunutASchvalit)
        Me.Controls.Add(Me.BSimpleButtonSchvalitAPosunut)
        Me.Controls.Add(Me.BSimpleButtonSchvalit)
        Me.Name = "uPanelSchvalovanieTlacidla"
        Me.Size = New System.Drawing.Size(517, 23)
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonSchvalit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonSchvalitAPosunut As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonPosunutASchvalit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonPresunut As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOdmietnut As ObneDor.Fw.Win.bSimpleButton
End Class
