<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDatoveProstrediePrihlaseni
    Inherits _frmEditDetail

    'Form overrides dispose to clean up the component list.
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl
        Me.BTextXpoProvider = New ObneDor.Fw.Win.bTextEdit
        Me.BTextDatoveprostredie = New ObneDor.Fw.Win.bTextEdit
        Me.BTextLoginUserName = New ObneDor.Fw.Win.bTextEdit
        Me.BTextNazovComputerName = New ObneDor.Fw.Win.bTextEdit
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextXpoProvider.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextDatoveprostredie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextLoginUserName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextNazovComputerName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerEdit
        '
        Me.BarManagerEdit.MaxItemId = 6
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextXpoProvider)
        Me.BLayoutControl1.Controls.Add(Me.BTextDatoveprostredie)
        Me.BLayoutControl1.Controls.Add(Me.BTextLoginUserName)
        Me.BLayoutControl1.Controls.Add(Me.BTextNazovComputerName)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(429, 272)
        Me.BLayoutControl1.TabIndex = 4
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextXpoProvider
        '
        Me.BTextXpoProvider.EnterMoveNextControl = True
        Me.BTextXpoProvider.HodnotaAutomatickyPamatat = False
        Me.BTextXpoProvider.Location = New System.Drawing.Point(77, 95)
        Me.BTextXpoProvider.MenuManager = Me.BarManagerEdit
        Me.BTextXpoProvider.Name = "BTextXpoProvider"
        Me.BTextXpoProvider.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextXpoProvider.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextXpoProvider.Size = New System.Drawing.Size(347, 20)
        Me.BTextXpoProvider.StyleController = Me.BLayoutControl1
        Me.BTextXpoProvider.TabIndex = 7
        '
        'BTextDatoveprostredie
        '
        Me.BTextDatoveprostredie.EnterMoveNextControl = True
        Me.BTextDatoveprostredie.HodnotaAutomatickyPamatat = False
        Me.BTextDatoveprostredie.Location = New System.Drawing.Point(77, 65)
        Me.BTextDatoveprostredie.MenuManager = Me.BarManagerEdit
        Me.BTextDatoveprostredie.Name = "BTextDatoveprostredie"
        Me.BTextDatoveprostredie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextDatoveprostredie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextDatoveprostredie.Size = New System.Drawing.Size(347, 20)
        Me.BTextDatoveprostredie.StyleController = Me.BLayoutControl1
        Me.BTextDatoveprostredie.TabIndex = 6
        '
        'BTextLoginUserName
        '
        Me.BTextLoginUserName.EnterMoveNextControl = True
        Me.BTextLoginUserName.HodnotaAutomatickyPamatat = False
        Me.BTextLoginUserName.Location = New System.Drawing.Point(77, 35)
        Me.BTextLoginUserName.MenuManager = Me.BarManagerEdit
        Me.BTextLoginUserName.Name = "BTextLoginUserName"
        Me.BTextLoginUserName.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextLoginUserName.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextLoginUserName.Size = New System.Drawing.Size(347, 20)
        Me.BTextLoginUserName.StyleController = Me.BLayoutControl1
        Me.BTextLoginUserName.TabIndex = 5
        '
        'BTextNazovComputerName
        '
        Me.BTextNazovComputerName.EnterMoveNextControl = True
        Me.BTextNazovComputerName.HodnotaAutomatickyPamatat = False
        Me.BTextNazovComputerName.Location = New System.Drawing.Point(77, 5)
        Me.BTextNazovComputerName.MenuManager = Me.BarManagerEdit
        Me.BTextNazovComputerName.Name = "BTextNazovComputerName"
        Me.BTextNazovComputerName.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextNazovComputerName.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextNazovComputerName.Size = New System.Drawing.Size(347, 20)
        Me.BTextNazovComputerName.StyleController = Me.BLayoutControl1
        Me.BTextNazovComputerName.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(429, 272)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextNazovComputerName
        Me.LayoutControlItem1.CustomizationFormText = "Číslo FA"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(429, 30)
        Me.LayoutControlItem1.Text = "Meno PC"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(67, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextLoginUserName
        Me.LayoutControlItem2.CustomizationFormText = "Suma"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(429, 30)
        Me.LayoutControlItem2.Text = "Login PC"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(67, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextDatoveprostredie
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(429, 30)
        Me.LayoutControlItem3.Text = "Datove prost."
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(67, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextXpoProvider
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(429, 182)
        Me.LayoutControlItem4.Text = "XPO provider"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(67, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'EditDatoveProstrediePrihlaseni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(429, 360)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDatoveProstrediePrihlaseni"
        Me.Text = "Prihlasovacie datové prostredia"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextXpoProvider.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextDatoveprostredie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextLoginUserName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextNazovComputerName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
  Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
  Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
  Friend WithEvents BTextLoginUserName As ObneDor.Fw.Win.bTextEdit
  Friend WithEvents BTextNazovComputerName As ObneDor.Fw.Win.bTextEdit
  Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents BTextDatoveprostredie As ObneDor.Fw.Win.bTextEdit
  Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents BTextXpoProvider As ObneDor.Fw.Win.bTextEdit
  Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
End Class
