Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TechParamDrahaVTZ
    Inherits ObneDor.Fw.Win.bPanelData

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
        Me.BLayoutControlTechParamDrahaVTZ = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditVyskovaUroven = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditRozchod = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDlzka = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZatazenie = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControlTechParamDrahaVTZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlTechParamDrahaVTZ.SuspendLayout()
        CType(Me.BCalcEditVyskovaUroven.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRozchod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDlzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZatazenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlTechParamDrahaVTZ
        '
        Me.BLayoutControlTechParamDrahaVTZ.Controls.Add(Me.BCalcEditVyskovaUroven)
        Me.BLayoutControlTechParamDrahaVTZ.Controls.Add(Me.BCalcEditRozchod)
        Me.BLayoutControlTechParamDrahaVTZ.Controls.Add(Me.BCalcEditDlzka)
        Me.BLayoutControlTechParamDrahaVTZ.Controls.Add(Me.BCalcEditZatazenie)
        Me.BLayoutControlTechParamDrahaVTZ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlTechParamDrahaVTZ.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlTechParamDrahaVTZ.Name = "BLayoutControlTechParamDrahaVTZ"
        Me.BLayoutControlTechParamDrahaVTZ.Root = Me.LayoutControlGroup1
        Me.BLayoutControlTechParamDrahaVTZ.Size = New System.Drawing.Size(800, 116)
        Me.BLayoutControlTechParamDrahaVTZ.TabIndex = 0
        Me.BLayoutControlTechParamDrahaVTZ.Text = "BLayoutControl1"
        '
        'BCalcEditVyskovaUroven
        '
        Me.BCalcEditVyskovaUroven.EnterIndex = 0
        Me.BCalcEditVyskovaUroven.EnterStop = False
        Me.BCalcEditVyskovaUroven.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVyskovaUroven.Location = New System.Drawing.Point(125, 84)
        Me.BCalcEditVyskovaUroven.Name = "BCalcEditVyskovaUroven"
        Me.BCalcEditVyskovaUroven.NemenitDisabledColor = False
        Me.BCalcEditVyskovaUroven.NezobrazovatKalkulacku = True
        Me.BCalcEditVyskovaUroven.NezobrazovatNulu = False
        Me.BCalcEditVyskovaUroven.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVyskovaUroven.Size = New System.Drawing.Size(123, 20)
        Me.BCalcEditVyskovaUroven.StyleController = Me.BLayoutControlTechParamDrahaVTZ
        Me.BCalcEditVyskovaUroven.TabIndex = 7
        Me.BCalcEditVyskovaUroven.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditRozchod
        '
        Me.BCalcEditRozchod.EnterIndex = 0
        Me.BCalcEditRozchod.EnterStop = False
        Me.BCalcEditRozchod.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRozchod.Location = New System.Drawing.Point(125, 60)
        Me.BCalcEditRozchod.Name = "BCalcEditRozchod"
        Me.BCalcEditRozchod.NemenitDisabledColor = False
        Me.BCalcEditRozchod.NezobrazovatKalkulacku = True
        Me.BCalcEditRozchod.NezobrazovatNulu = False
        Me.BCalcEditRozchod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRozchod.Size = New System.Drawing.Size(123, 20)
        Me.BCalcEditRozchod.StyleController = Me.BLayoutControlTechParamDrahaVTZ
        Me.BCalcEditRozchod.TabIndex = 6
        Me.BCalcEditRozchod.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDlzka
        '
        Me.BCalcEditDlzka.EnterIndex = 0
        Me.BCalcEditDlzka.EnterStop = False
        Me.BCalcEditDlzka.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDlzka.Location = New System.Drawing.Point(125, 36)
        Me.BCalcEditDlzka.Name = "BCalcEditDlzka"
        Me.BCalcEditDlzka.NemenitDisabledColor = False
        Me.BCalcEditDlzka.NezobrazovatKalkulacku = True
        Me.BCalcEditDlzka.NezobrazovatNulu = False
        Me.BCalcEditDlzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDlzka.Size = New System.Drawing.Size(123, 20)
        Me.BCalcEditDlzka.StyleController = Me.BLayoutControlTechParamDrahaVTZ
        Me.BCalcEditDlzka.TabIndex = 5
        Me.BCalcEditDlzka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZatazenie
        '
        Me.BCalcEditZatazenie.EnterIndex = 0
        Me.BCalcEditZatazenie.EnterStop = False
        Me.BCalcEditZatazenie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZatazenie.Location = New System.Drawing.Point(125, 12)
        Me.BCalcEditZatazenie.Name = "BCalcEditZatazenie"
        Me.BCalcEditZatazenie.NemenitDisabledColor = False
        Me.BCalcEditZatazenie.NezobrazovatKalkulacku = True
        Me.BCalcEditZatazenie.NezobrazovatNulu = False
        Me.BCalcEditZatazenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZatazenie.Size = New System.Drawing.Size(123, 20)
        Me.BCalcEditZatazenie.StyleController = Me.BLayoutControlTechParamDrahaVTZ
        Me.BCalcEditZatazenie.TabIndex = 4
        Me.BCalcEditZatazenie.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(800, 116)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditZatazenie
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem1.Text = "Dovolené zaťaženie (t)"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditDlzka
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem2.Text = "Dĺžka (m)"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditRozchod
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem3.Text = "Rozchod (m)"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditVyskovaUroven
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem4.Text = "Výšková úroveň (m)"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(110, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(240, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(540, 96)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'TechParamDrahaVTZ
        '
        Me.Controls.Add(Me.BLayoutControlTechParamDrahaVTZ)
        Me.Name = "TechParamDrahaVTZ"
        Me.Size = New System.Drawing.Size(800, 116)
        CType(Me.BLayoutControlTechParamDrahaVTZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlTechParamDrahaVTZ.ResumeLayout(False)
        CType(Me.BCalcEditVyskovaUroven.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRozchod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDlzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZatazenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlTechParamDrahaVTZ As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditZatazenie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditDlzka As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditRozchod As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditVyskovaUroven As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
