<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PrevodOrganizacie
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrevodOrganizacie))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonPreviest = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditCisla = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditAdresy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditOsoby = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPrevadzky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPripady = New ObneDor.Fw.Win.bCheckEdit()
        Me.BGridLookUpEditOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditzOrganizacie = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditCisla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAdresy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOsoby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPrevadzky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPripady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditzOrganizacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPreviest)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCisla)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAdresy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOsoby)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPrevadzky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPripady)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditzOrganizacie)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BSimpleButtonPreviest
        '
        Me.BSimpleButtonPreviest.EnterIndex = 0
        Me.BSimpleButtonPreviest.EnterMoveNextControl = False
        Me.BSimpleButtonPreviest.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonPreviest, "BSimpleButtonPreviest")
        Me.BSimpleButtonPreviest.Name = "BSimpleButtonPreviest"
        Me.BSimpleButtonPreviest.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPreviest.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonZrusit, "BSimpleButtonZrusit")
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControl1
        '
        'BCheckEditCisla
        '
        Me.BCheckEditCisla.EnterIndex = 0
        Me.BCheckEditCisla.EnterMoveNextControl = True
        Me.BCheckEditCisla.EnterStop = False
        Me.BCheckEditCisla.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditCisla, "BCheckEditCisla")
        Me.BCheckEditCisla.Name = "BCheckEditCisla"
        Me.BCheckEditCisla.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditCisla.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCisla.Properties.Caption = resources.GetString("BCheckEditCisla.Properties.Caption")
        Me.BCheckEditCisla.StyleController = Me.BLayoutControl1
        '
        'BCheckEditAdresy
        '
        Me.BCheckEditAdresy.EnterIndex = 0
        Me.BCheckEditAdresy.EnterMoveNextControl = True
        Me.BCheckEditAdresy.EnterStop = False
        Me.BCheckEditAdresy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAdresy, "BCheckEditAdresy")
        Me.BCheckEditAdresy.Name = "BCheckEditAdresy"
        Me.BCheckEditAdresy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditAdresy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditAdresy.Properties.Caption = resources.GetString("BCheckEditAdresy.Properties.Caption")
        Me.BCheckEditAdresy.StyleController = Me.BLayoutControl1
        '
        'BCheckEditOsoby
        '
        Me.BCheckEditOsoby.EnterIndex = 0
        Me.BCheckEditOsoby.EnterMoveNextControl = True
        Me.BCheckEditOsoby.EnterStop = False
        Me.BCheckEditOsoby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOsoby, "BCheckEditOsoby")
        Me.BCheckEditOsoby.Name = "BCheckEditOsoby"
        Me.BCheckEditOsoby.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditOsoby.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditOsoby.Properties.Caption = resources.GetString("BCheckEditOsoby.Properties.Caption")
        Me.BCheckEditOsoby.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPrevadzky
        '
        Me.BCheckEditPrevadzky.EnterIndex = 0
        Me.BCheckEditPrevadzky.EnterMoveNextControl = True
        Me.BCheckEditPrevadzky.EnterStop = False
        Me.BCheckEditPrevadzky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPrevadzky, "BCheckEditPrevadzky")
        Me.BCheckEditPrevadzky.Name = "BCheckEditPrevadzky"
        Me.BCheckEditPrevadzky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPrevadzky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPrevadzky.Properties.Caption = resources.GetString("BCheckEditPrevadzky.Properties.Caption")
        Me.BCheckEditPrevadzky.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPripady
        '
        resources.ApplyResources(Me.BCheckEditPripady, "BCheckEditPripady")
        Me.BCheckEditPripady.EnterIndex = 0
        Me.BCheckEditPripady.EnterMoveNextControl = True
        Me.BCheckEditPripady.EnterStop = False
        Me.BCheckEditPripady.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPripady.Name = "BCheckEditPripady"
        Me.BCheckEditPripady.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPripady.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPripady.Properties.Caption = resources.GetString("BCheckEditPripady.Properties.Caption")
        Me.BCheckEditPripady.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditOrganizacia
        '
        Me.BGridLookUpEditOrganizacia.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditOrganizacia, "BGridLookUpEditOrganizacia")
        Me.BGridLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BGridLookUpEditOrganizacia.EnterIndex = 0
        Me.BGridLookUpEditOrganizacia.EnterMoveNextControl = True
        Me.BGridLookUpEditOrganizacia.EnterStop = False
        Me.BGridLookUpEditOrganizacia.Funkcie = Nothing
        Me.BGridLookUpEditOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditOrganizacia.Name = "BGridLookUpEditOrganizacia"
        Me.BGridLookUpEditOrganizacia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditOrganizacia.NoUpAndDown = False
        Me.BGridLookUpEditOrganizacia.ParentObject = Nothing
        Me.BGridLookUpEditOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditOrganizacia.Properties.ImmediatePopup = True
        Me.BGridLookUpEditOrganizacia.Properties.NullText = resources.GetString("BGridLookUpEditOrganizacia.Properties.NullText")
        Me.BGridLookUpEditOrganizacia.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditOrganizacia.VypniEditTlacitka = False
        Me.BGridLookUpEditOrganizacia.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditOrganizacia.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditzOrganizacie
        '
        resources.ApplyResources(Me.BTextEditzOrganizacie, "BTextEditzOrganizacie")
        Me.BTextEditzOrganizacie.EnterIndex = 0
        Me.BTextEditzOrganizacie.EnterMoveNextControl = True
        Me.BTextEditzOrganizacie.EnterStop = False
        Me.BTextEditzOrganizacie.HodnotaAutomatickyPamatat = False
        Me.BTextEditzOrganizacie.Name = "BTextEditzOrganizacie"
        Me.BTextEditzOrganizacie.NoUpAndDown = True
        Me.BTextEditzOrganizacie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditzOrganizacie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditzOrganizacie.ReadOnlyKeepNormalColors = True
        Me.BTextEditzOrganizacie.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(328, 242)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditzOrganizacie
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(328, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(70, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BGridLookUpEditOrganizacia
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(328, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(70, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditPripady
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(328, 29)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditPrevadzky
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 89)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(328, 29)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckEditOsoby
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 118)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(328, 29)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditAdresy
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 147)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(328, 29)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckEditCisla
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 176)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(328, 29)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSimpleButtonZrusit
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(164, 205)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(164, 37)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BSimpleButtonPreviest
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 205)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(164, 37)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'PrevodOrganizacie
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "PrevodOrganizacie"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditCisla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAdresy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOsoby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPrevadzky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPripady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditzOrganizacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditOsoby As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPrevadzky As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPripady As Fw.Win.bCheckEdit
    Friend WithEvents BGridLookUpEditOrganizacia As Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BTextEditzOrganizacie As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditAdresy As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonPreviest As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents BCheckEditCisla As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
End Class
