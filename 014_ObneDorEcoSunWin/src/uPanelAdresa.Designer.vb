<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelAdresa
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
        colPSC?.Dispose()
        colMesto?.Dispose()
        ZoznamAdriesBind?.Dispose()
        ZoznamAdries = Nothing
        EditForm = Nothing
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelAdresa))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Me.btnOprava = New DevExpress.XtraEditors.ButtonEdit()
        Me.btnNovy = New DevExpress.XtraEditors.ButtonEdit()
        Me.lkpAdresy = New ObneDor.Fw.Win.bLookUpEdit()
        Me.lkpStat = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.txtCisloOrientacne = New ObneDor.Fw.Win.bTextEdit()
        Me.txtCisloSupisne = New ObneDor.Fw.Win.bTextEdit()
        Me.txtUlica = New ObneDor.Fw.Win.bTextEdit()
        Me.cmbPSC = New ObneDor.Fw.Win.bGridLookUpEditComboBoxMode()
        Me.BGridLookUpEditComboBoxMode2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmbMesto = New ObneDor.Fw.Win.bGridLookUpEditComboBoxMode()
        Me.BGridLookUpEditComboBoxMode1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BPopupMenuVyber = New ObneDor.Fw.Win.bPopupMenu()
        CType(Me.btnOprava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNovy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkpAdresy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkpStat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCisloOrientacne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCisloSupisne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUlica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditComboBoxMode2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditComboBoxMode1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOprava
        '
        Me.btnOprava.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOprava.Location = New System.Drawing.Point(134, 21)
        Me.btnOprava.Name = "btnOprava"
        Me.btnOprava.Properties.AutoHeight = False
        EditorButtonImageOptions1.Image = My.Resources.OpravaXNO
        Me.btnOprava.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(EditorButtonImageOptions1, DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, Nothing)})
        Me.btnOprava.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.btnOprava.Size = New System.Drawing.Size(16, 20)
        Me.btnOprava.TabIndex = 10
        Me.btnOprava.TabStop = False
        '
        'btnNovy
        '
        Me.btnNovy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNovy.Location = New System.Drawing.Point(134, 0)
        Me.btnNovy.Name = "btnNovy"
        Me.btnNovy.Properties.AutoHeight = False
        EditorButtonImageOptions2.Image = My.Resources.NovyXNO
        Me.btnNovy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(EditorButtonImageOptions2, DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, Nothing)})
        Me.btnNovy.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.btnNovy.Size = New System.Drawing.Size(16, 20)
        Me.btnNovy.TabIndex = 11
        Me.btnNovy.TabStop = False
        Me.btnNovy.ToolTip = resources.GetString("btnNovy.ToolTip")
        '
        'lkpAdresy
        '
        Me.lkpAdresy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkpAdresy.DajLenPrezeranie = False
        Me.lkpAdresy.EditValueObject = Nothing
        Me.lkpAdresy.EnterIndex = 0
        Me.lkpAdresy.EnterStop = False
        Me.lkpAdresy.HodnotaAutomatickyPamatat = False
        Me.lkpAdresy.Location = New System.Drawing.Point(134, 42)
        Me.lkpAdresy.Name = "lkpAdresy"
        Me.lkpAdresy.NoCriteriaAutoHodnota = False
        Me.lkpAdresy.NoUpAndDown = True
        Me.lkpAdresy.Properties.AutoHeight = False
        EditorButtonImageOptions3.Image = My.Resources.dolu
        Me.lkpAdresy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(EditorButtonImageOptions3, DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, Nothing)})
        Me.lkpAdresy.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lkpAdresy.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.lkpAdresy.Size = New System.Drawing.Size(16, 20)
        Me.lkpAdresy.TabIndex = 9
        Me.lkpAdresy.TabStop = False
        Me.lkpAdresy.VypniTriBodkyTlacitka = False
        '
        'lkpStat
        '
        Me.lkpStat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkpStat.DajLenPrezeranie = False
        Me.lkpStat.EditValueObject = Nothing
        Me.lkpStat.EnterIndex = 0
        Me.lkpStat.EnterStop = False
        Me.lkpStat.HodnotaAutomatickyPamatat = False
        Me.lkpStat.Location = New System.Drawing.Point(0, 42)
        Me.lkpStat.Name = "lkpStat"
        Me.lkpStat.NoCriteriaAutoHodnota = False
        Me.lkpStat.NoUpAndDown = True
        Me.lkpStat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkpStat.Properties.NullValuePrompt = "Štát"
        Me.lkpStat.Size = New System.Drawing.Size(133, 20)
        Me.lkpStat.TabIndex = 6
        Me.lkpStat.VypniTriBodkyTlacitka = False
        '
        'txtCisloOrientacne
        '
        Me.txtCisloOrientacne.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCisloOrientacne.EnterIndex = 0
        Me.txtCisloOrientacne.EnterStop = False
        Me.txtCisloOrientacne.HodnotaAutomatickyPamatat = False
        Me.txtCisloOrientacne.Location = New System.Drawing.Point(98, 0)
        Me.txtCisloOrientacne.Name = "txtCisloOrientacne"
        Me.txtCisloOrientacne.NoUpAndDown = True
        Me.txtCisloOrientacne.ReadOnlyKeepNormalColors = True
        Me.txtCisloOrientacne.Size = New System.Drawing.Size(35, 20)
        Me.txtCisloOrientacne.TabIndex = 3
        '
        'txtCisloSupisne
        '
        Me.txtCisloSupisne.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCisloSupisne.EnterIndex = 0
        Me.txtCisloSupisne.EnterStop = False
        Me.txtCisloSupisne.HodnotaAutomatickyPamatat = False
        Me.txtCisloSupisne.Location = New System.Drawing.Point(62, 0)
        Me.txtCisloSupisne.Name = "txtCisloSupisne"
        Me.txtCisloSupisne.NoUpAndDown = True
        Me.txtCisloSupisne.ReadOnlyKeepNormalColors = True
        Me.txtCisloSupisne.Size = New System.Drawing.Size(35, 20)
        Me.txtCisloSupisne.TabIndex = 2
        '
        'txtUlica
        '
        Me.txtUlica.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUlica.EnterIndex = 0
        Me.txtUlica.EnterStop = False
        Me.txtUlica.HodnotaAutomatickyPamatat = False
        Me.txtUlica.Location = New System.Drawing.Point(0, 0)
        Me.txtUlica.Name = "txtUlica"
        Me.txtUlica.NoUpAndDown = True
        Me.txtUlica.Properties.NullValuePrompt = "Ulica"
        Me.txtUlica.ReadOnlyKeepNormalColors = True
        Me.txtUlica.Size = New System.Drawing.Size(61, 20)
        Me.txtUlica.TabIndex = 1
        '
        'cmbPSC
        '
        Me.cmbPSC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbPSC.DetailMember = Nothing
        Me.cmbPSC.EditValueObject = Nothing
        Me.cmbPSC.EnterIndex = 0
        Me.cmbPSC.EnterStop = False
        Me.cmbPSC.HodnotaAutomatickyPamatat = False
        Me.cmbPSC.Location = New System.Drawing.Point(62, 21)
        Me.cmbPSC.Name = "cmbPSC"
        Me.cmbPSC.NoCriteriaAutoHodnota = False
        Me.cmbPSC.NoUpAndDown = False
        Me.cmbPSC.ParentObject = Nothing
        Me.cmbPSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPSC.Properties.NullValuePrompt = "PSČ"
        Me.cmbPSC.Properties.View = Me.BGridLookUpEditComboBoxMode2View
        Me.cmbPSC.Size = New System.Drawing.Size(71, 20)
        Me.cmbPSC.TabIndex = 5
        Me.cmbPSC.VypniTriBodkyTlacitka = False
        Me.cmbPSC.VypnuteCombo = False
        '
        'BGridLookUpEditComboBoxMode2View
        '
        Me.BGridLookUpEditComboBoxMode2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditComboBoxMode2View.Name = "BGridLookUpEditComboBoxMode2View"
        Me.BGridLookUpEditComboBoxMode2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditComboBoxMode2View.OptionsView.ShowGroupPanel = False
        '
        'cmbMesto
        '
        Me.cmbMesto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbMesto.DetailMember = Nothing
        Me.cmbMesto.EditValueObject = Nothing
        Me.cmbMesto.EnterIndex = 0
        Me.cmbMesto.EnterStop = False
        Me.cmbMesto.HodnotaAutomatickyPamatat = False
        Me.cmbMesto.Location = New System.Drawing.Point(0, 21)
        Me.cmbMesto.Name = "cmbMesto"
        Me.cmbMesto.NoCriteriaAutoHodnota = False
        Me.cmbMesto.NoUpAndDown = False
        Me.cmbMesto.ParentObject = Nothing
        Me.cmbMesto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMesto.Properties.NullValuePrompt = "Mesto"
        Me.cmbMesto.Properties.View = Me.BGridLookUpEditComboBoxMode1View
        Me.cmbMesto.Size = New System.Drawing.Size(61, 20)
        Me.cmbMesto.TabIndex = 4
        Me.cmbMesto.VypniTriBodkyTlacitka = False
        Me.cmbMesto.VypnuteCombo = False
        '
        'BGridLookUpEditComboBoxMode1View
        '
        Me.BGridLookUpEditComboBoxMode1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditComboBoxMode1View.Name = "BGridLookUpEditComboBoxMode1View"
        Me.BGridLookUpEditComboBoxMode1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditComboBoxMode1View.OptionsView.ShowGroupPanel = False
        '
        'BPopupMenuVyber
        '
        Me.BPopupMenuVyber.Name = "BPopupMenuVyber"
        Me.BPopupMenuVyber.Tag = Nothing
        '
        'uPanelAdresa
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.btnNovy)
        Me.Controls.Add(Me.btnOprava)
        Me.Controls.Add(Me.lkpAdresy)
        Me.Controls.Add(Me.lkpStat)
        Me.Controls.Add(Me.txtCisloOrientacne)
        Me.Controls.Add(Me.txtCisloSupisne)
        Me.Controls.Add(Me.txtUlica)
        Me.Controls.Add(Me.cmbPSC)
        Me.Controls.Add(Me.cmbMesto)
        Me.MinimumSize = New System.Drawing.Size(150, 63)
        Me.Name = "uPanelAdresa"
        Me.Size = New System.Drawing.Size(150, 63)
        CType(Me.btnOprava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNovy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkpAdresy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkpStat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCisloOrientacne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCisloSupisne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUlica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditComboBoxMode2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditComboBoxMode1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuVyber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbMesto As ObneDor.Fw.Win.bGridLookUpEditComboBoxMode
    Friend WithEvents BGridLookUpEditComboBoxMode1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmbPSC As ObneDor.Fw.Win.bGridLookUpEditComboBoxMode
    Friend WithEvents BGridLookUpEditComboBoxMode2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtUlica As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents txtCisloSupisne As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents txtCisloOrientacne As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents lkpStat As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BPopupMenuVyber As ObneDor.Fw.Win.bPopupMenu
    Friend WithEvents lkpAdresy As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents btnOprava As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents btnNovy As DevExpress.XtraEditors.ButtonEdit

End Class
