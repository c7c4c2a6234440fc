Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class subFormOdstranenieNedostatkov
    Inherits ObneDor.Fw.Win.bPanelData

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
        Me.BLayoutControlOdstranenieNedostatkov = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditPocetOdstrNedostatkov = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPocetNedostatkov = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControlOdstranenieNedostatkov, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlOdstranenieNedostatkov.SuspendLayout()
        CType(Me.BCalcEditPocetOdstrNedostatkov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetNedostatkov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlOdstranenieNedostatkov
        '
        Me.BLayoutControlOdstranenieNedostatkov.Controls.Add(Me.BCalcEditPocetOdstrNedostatkov)
        Me.BLayoutControlOdstranenieNedostatkov.Controls.Add(Me.BCalcEditPocetNedostatkov)
        Me.BLayoutControlOdstranenieNedostatkov.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlOdstranenieNedostatkov.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlOdstranenieNedostatkov.Name = "BLayoutControlOdstranenieNedostatkov"
        Me.BLayoutControlOdstranenieNedostatkov.Root = Me.LayoutControlGroup1
        Me.BLayoutControlOdstranenieNedostatkov.Size = New System.Drawing.Size(700, 68)
        Me.BLayoutControlOdstranenieNedostatkov.TabIndex = 0
        Me.BLayoutControlOdstranenieNedostatkov.Text = "BLayoutControl1"
        '
        'BCalcEditPocetOdstrNedostatkov
        '
        Me.BCalcEditPocetOdstrNedostatkov.EnterIndex = 0
        Me.BCalcEditPocetOdstrNedostatkov.EnterStop = False
        Me.BCalcEditPocetOdstrNedostatkov.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetOdstrNedostatkov.Location = New System.Drawing.Point(174, 36)
        Me.BCalcEditPocetOdstrNedostatkov.Name = "BCalcEditPocetOdstrNedostatkov"
        Me.BCalcEditPocetOdstrNedostatkov.NemenitDisabledColor = False
        Me.BCalcEditPocetOdstrNedostatkov.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetOdstrNedostatkov.NezobrazovatNulu = False
        Me.BCalcEditPocetOdstrNedostatkov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetOdstrNedostatkov.Size = New System.Drawing.Size(58, 20)
        Me.BCalcEditPocetOdstrNedostatkov.StyleController = Me.BLayoutControlOdstranenieNedostatkov
        Me.BCalcEditPocetOdstrNedostatkov.TabIndex = 5
        Me.BCalcEditPocetOdstrNedostatkov.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPocetNedostatkov
        '
        Me.BCalcEditPocetNedostatkov.EnterIndex = 0
        Me.BCalcEditPocetNedostatkov.EnterStop = False
        Me.BCalcEditPocetNedostatkov.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetNedostatkov.Location = New System.Drawing.Point(174, 12)
        Me.BCalcEditPocetNedostatkov.Name = "BCalcEditPocetNedostatkov"
        Me.BCalcEditPocetNedostatkov.NemenitDisabledColor = False
        Me.BCalcEditPocetNedostatkov.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetNedostatkov.NezobrazovatNulu = False
        Me.BCalcEditPocetNedostatkov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetNedostatkov.Size = New System.Drawing.Size(58, 20)
        Me.BCalcEditPocetNedostatkov.StyleController = Me.BLayoutControlOdstranenieNedostatkov
        Me.BCalcEditPocetNedostatkov.TabIndex = 4
        Me.BCalcEditPocetNedostatkov.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(700, 68)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditPocetNedostatkov
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(224, 24)
        Me.LayoutControlItem1.Text = "Počet všetkých nedostatkov"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(159, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditPocetOdstrNedostatkov
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(224, 24)
        Me.LayoutControlItem2.Text = "Počet odstránených nedostatkov"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(159, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(224, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(456, 48)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'subFormOdstranenieNedostatkov
        '
        Me.Controls.Add(Me.BLayoutControlOdstranenieNedostatkov)
        Me.Name = "subFormOdstranenieNedostatkov"
        Me.Size = New System.Drawing.Size(700, 68)
        CType(Me.BLayoutControlOdstranenieNedostatkov, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlOdstranenieNedostatkov.ResumeLayout(False)
        CType(Me.BCalcEditPocetOdstrNedostatkov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetNedostatkov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlOdstranenieNedostatkov As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditPocetNedostatkov As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditPocetOdstrNedostatkov As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
