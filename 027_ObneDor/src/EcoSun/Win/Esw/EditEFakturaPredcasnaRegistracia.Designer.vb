Namespace EcoSun.Win.Esw
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditEFakturaPredcasnaRegistracia
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BGridLookUpOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.OrganizaciaView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCheckEditOnline = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditZaciatok = New ObneDor.Fw.Win.bDateEdit()
        Me.BMemoEditPoznamka = New ObneDor.Fw.Win.bMemoEdit()
        Me.BSimpleButtonPrilohy = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutOnline = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutZaciatok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutPoznamka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutPrilohy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OrganizaciaView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOnline.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutOnline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZaciatok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPrilohy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOnline)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZaciatok)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPrilohy)
        '
        'BGridLookUpOrganizacia
        '
        Me.BGridLookUpOrganizacia.Name = "BGridLookUpOrganizacia"
        Me.BGridLookUpOrganizacia.EnterMoveNextControl = True
        Me.BGridLookUpOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpOrganizacia.Properties.PopupView = Me.OrganizaciaView
        Me.BGridLookUpOrganizacia.StyleController = Me.BLayoutControl1
        Me.BGridLookUpOrganizacia.TabIndex = 0
        '
        'OrganizaciaView
        '
        Me.OrganizaciaView.Name = "OrganizaciaView"
        Me.OrganizaciaView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.OrganizaciaView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.OrganizaciaView.OptionsView.ShowGroupPanel = False
        '
        'BCheckEditOnline
        '
        Me.BCheckEditOnline.Name = "BCheckEditOnline"
        Me.BCheckEditOnline.Properties.Caption = "EcoSun Online"
        Me.BCheckEditOnline.StyleController = Me.BLayoutControl1
        Me.BCheckEditOnline.TabIndex = 1
        '
        'BDateEditZaciatok
        '
        Me.BDateEditZaciatok.Name = "BDateEditZaciatok"
        Me.BDateEditZaciatok.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditZaciatok.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditZaciatok.StyleController = Me.BLayoutControl1
        Me.BDateEditZaciatok.TabIndex = 2
        '
        'BMemoEditPoznamka
        '
        Me.BMemoEditPoznamka.Name = "BMemoEditPoznamka"
        Me.BMemoEditPoznamka.StyleController = Me.BLayoutControl1
        Me.BMemoEditPoznamka.TabIndex = 3
        '
        'BSimpleButtonPrilohy
        '
        Me.BSimpleButtonPrilohy.Name = "BSimpleButtonPrilohy"
        Me.BSimpleButtonPrilohy.Text = "Prílohy"
        Me.BSimpleButtonPrilohy.ToolTip = "Prílohy sa spravujú samostatne po uložení záznamu."
        Me.BSimpleButtonPrilohy.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPrilohy.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutOrganizacia, Me.LayoutOnline, Me.LayoutZaciatok, Me.LayoutPoznamka, Me.LayoutPrilohy, Me.EmptySpaceItem1})
        '
        'LayoutOrganizacia
        '
        Me.LayoutOrganizacia.Name = "LayoutOrganizacia"
        Me.LayoutOrganizacia.Text = "Organizácia"
        Me.LayoutOrganizacia.Control = Me.BGridLookUpOrganizacia
        Me.LayoutOrganizacia.Location = New System.Drawing.Point(0, 0)
        Me.LayoutOrganizacia.Size = New System.Drawing.Size(656, 24)
        '
        'LayoutOnline
        '
        Me.LayoutOnline.Name = "LayoutOnline"
        Me.LayoutOnline.Text = "EcoSun Online"
        Me.LayoutOnline.Control = Me.BCheckEditOnline
        Me.LayoutOnline.Location = New System.Drawing.Point(0, 24)
        Me.LayoutOnline.Size = New System.Drawing.Size(656, 24)
        Me.LayoutOnline.TextVisible = False
        '
        'LayoutZaciatok
        '
        Me.LayoutZaciatok.Name = "LayoutZaciatok"
        Me.LayoutZaciatok.Text = "Požadovaný začiatok"
        Me.LayoutZaciatok.Control = Me.BDateEditZaciatok
        Me.LayoutZaciatok.Location = New System.Drawing.Point(0, 48)
        Me.LayoutZaciatok.Size = New System.Drawing.Size(656, 24)
        '
        'LayoutPoznamka
        '
        Me.LayoutPoznamka.Name = "LayoutPoznamka"
        Me.LayoutPoznamka.Text = "Poznámka"
        Me.LayoutPoznamka.Control = Me.BMemoEditPoznamka
        Me.LayoutPoznamka.Location = New System.Drawing.Point(0, 72)
        Me.LayoutPoznamka.Size = New System.Drawing.Size(656, 200)
        Me.LayoutPoznamka.TextLocation = DevExpress.Utils.Locations.Top
        '
        'LayoutPrilohy
        '
        Me.LayoutPrilohy.Name = "LayoutPrilohy"
        Me.LayoutPrilohy.Text = "Prílohy"
        Me.LayoutPrilohy.Control = Me.BSimpleButtonPrilohy
        Me.LayoutPrilohy.Location = New System.Drawing.Point(0, 272)
        Me.LayoutPrilohy.Size = New System.Drawing.Size(656, 28)
        Me.LayoutPrilohy.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 300)
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(656, 20)
        Me.EmptySpaceItem1.TextVisible = False
        '
        'EditEFakturaPredcasnaRegistracia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(680, 410)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditEFakturaPredcasnaRegistracia"
        Me.Text = "Predčasná ostrá registrácia"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OrganizaciaView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOnline.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutOnline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZaciatok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPrilohy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BGridLookUpOrganizacia As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents OrganizaciaView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BCheckEditOnline As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BDateEditZaciatok As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BMemoEditPoznamka As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BSimpleButtonPrilohy As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutOrganizacia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutOnline As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutZaciatok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutPoznamka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutPrilohy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem

End Class
End Namespace
