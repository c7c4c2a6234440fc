<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelAdresaPam
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If

        If(Me.colPSC IsNot Nothing) Then
            colPSC.Dispose()
        End If
        If(Me.colMesto IsNot Nothing) Then
            colMesto.Dispose()
        End If
        If (Me.ZoznamAdriesBind IsNot Nothing) Then
            ZoznamAdriesBind.Dispose()
        End If
        MyBase.Dispose(disposing)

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
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.btnOprava = New DevExpress.XtraEditors.ButtonEdit()
        Me.btnNovy = New DevExpress.XtraEditors.ButtonEdit()
        Me.cmbOkres = New ObneDor.Fw.Win.bLookUpEditXpc()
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
        CType(Me.cmbOkres.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.btnOprava.Location = New System.Drawing.Point(436, 21)
        Me.btnOprava.Name = "btnOprava"
        Me.btnOprava.Properties.AutoHeight = False
        EditorButtonImageOptions4.Image = My.Resources.Resources.OpravaXNO
        Me.btnOprava.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.btnOprava.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.btnOprava.Size = New System.Drawing.Size(16, 20)
        Me.btnOprava.TabIndex = 10
        Me.btnOprava.TabStop = False
        '
        'btnNovy
        '
        Me.btnNovy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNovy.Location = New System.Drawing.Point(436, 0)
        Me.btnNovy.Name = "btnNovy"
        Me.btnNovy.Properties.AutoHeight = False
        EditorButtonImageOptions5.Image = My.Resources.Resources.NovyXNO
        Me.btnNovy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.btnNovy.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.btnNovy.Size = New System.Drawing.Size(16, 20)
        Me.btnNovy.TabIndex = 11
        Me.btnNovy.TabStop = False
        Me.btnNovy.ToolTip = "Nová adresa <F5>"
        '
        'cmbOkres
        '
        Me.cmbOkres.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbOkres.DajLenPrezeranie = False
        Me.cmbOkres.EditValueObject = Nothing
        Me.cmbOkres.EnterIndex = 0
        Me.cmbOkres.EnterStop = False
        Me.cmbOkres.HodnotaAutomatickyPamatat = False
        Me.cmbOkres.Location = New System.Drawing.Point(0, 42)
        Me.cmbOkres.Name = "cmbOkres"
        Me.cmbOkres.NoCriteriaAutoHodnota = False
        Me.cmbOkres.NoUpAndDown = True
        Me.cmbOkres.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.cmbOkres.Properties.NullValuePrompt = "Štát"
        Me.cmbOkres.Size = New System.Drawing.Size(435, 20)
        Me.cmbOkres.TabIndex = 6
        Me.cmbOkres.VypniTriBodkyTlacitka = False
        '
        'lkpAdresy
        '
        Me.lkpAdresy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkpAdresy.DajLenPrezeranie = False
        Me.lkpAdresy.EditValueObject = Nothing
        Me.lkpAdresy.EnterIndex = 0
        Me.lkpAdresy.EnterStop = False
        Me.lkpAdresy.HodnotaAutomatickyPamatat = False
        Me.lkpAdresy.Location = New System.Drawing.Point(436, 42)
        Me.lkpAdresy.Name = "lkpAdresy"
        Me.lkpAdresy.NoCriteriaAutoHodnota = False
        Me.lkpAdresy.NoUpAndDown = True
        Me.lkpAdresy.Properties.AutoHeight = False
        EditorButtonImageOptions6.Image = My.Resources.Resources.dolu
        Me.lkpAdresy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.lkpAdresy.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lkpAdresy.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.lkpAdresy.Size = New System.Drawing.Size(16, 41)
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
        Me.lkpStat.Location = New System.Drawing.Point(0, 64)
        Me.lkpStat.Name = "lkpStat"
        Me.lkpStat.NoCriteriaAutoHodnota = False
        Me.lkpStat.NoUpAndDown = True
        Me.lkpStat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.lkpStat.Properties.NullValuePrompt = "Štát"
        Me.lkpStat.Size = New System.Drawing.Size(435, 20)
        Me.lkpStat.TabIndex = 7
        Me.lkpStat.VypniTriBodkyTlacitka = False
        '
        'txtCisloOrientacne
        '
        Me.txtCisloOrientacne.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCisloOrientacne.EnterIndex = 0
        Me.txtCisloOrientacne.EnterStop = False
        Me.txtCisloOrientacne.HodnotaAutomatickyPamatat = False
        Me.txtCisloOrientacne.Location = New System.Drawing.Point(400, 0)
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
        Me.txtCisloSupisne.Location = New System.Drawing.Point(364, 0)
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
        Me.txtUlica.Size = New System.Drawing.Size(363, 20)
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
        Me.cmbPSC.Location = New System.Drawing.Point(364, 21)
        Me.cmbPSC.Name = "cmbPSC"
        Me.cmbPSC.NoCriteriaAutoHodnota = False
        Me.cmbPSC.NoUpAndDown = False
        Me.cmbPSC.ParentObject = Nothing
        Me.cmbPSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.cmbPSC.Properties.NullValuePrompt = "PSČ"
        Me.cmbPSC.Properties.PopupView = Me.BGridLookUpEditComboBoxMode2View
        Me.cmbPSC.Size = New System.Drawing.Size(71, 20)
        Me.cmbPSC.TabIndex = 5
        Me.cmbPSC.VypniTriBodkyTlacitka = False
        Me.cmbPSC.VypnuteCombo = False
        '
        'BGridLookUpEditComboBoxMode2View
        '
        Me.BGridLookUpEditComboBoxMode2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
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
        Me.cmbMesto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.cmbMesto.Properties.NullValuePrompt = "Mesto"
        Me.cmbMesto.Properties.PopupView = Me.BGridLookUpEditComboBoxMode1View
        Me.cmbMesto.Size = New System.Drawing.Size(363, 20)
        Me.cmbMesto.TabIndex = 4
        Me.cmbMesto.VypniTriBodkyTlacitka = False
        Me.cmbMesto.VypnuteCombo = False
        '
        'BGridLookUpEditComboBoxMode1View
        '
        Me.BGridLookUpEditComboBoxMode1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.BGridLookUpEditComboBoxMode1View.Name = "BGridLookUpEditComboBoxMode1View"
        Me.BGridLookUpEditComboBoxMode1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditComboBoxMode1View.OptionsView.ShowGroupPanel = False
        '
        'BPopupMenuVyber
        '
        Me.BPopupMenuVyber.Name = "BPopupMenuVyber"
        '
        'uPanelAdresaPam
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.cmbOkres)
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
        Me.Name = "uPanelAdresaPam"
        Me.Size = New System.Drawing.Size(452, 86)
        CType(Me.btnOprava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNovy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOkres.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents cmbOkres As ObneDor.Fw.Win.bLookUpEditXpc

End Class
