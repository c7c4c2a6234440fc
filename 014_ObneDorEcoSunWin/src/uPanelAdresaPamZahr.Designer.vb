<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uPanelAdresaPamZahr
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Komponenta prepisuje metódu Dispose, aby čistila zoznam komponentov.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
        If ZoznamAdriesBind IsNot Nothing Then ZoznamAdriesBind.Dispose()
        ZoznamAdries = Nothing
        EditForm = Nothing
    End Sub

    'Potrebné pre Dizajnér formulárov systému Windows
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: nasledujúca procedúra je potrebná pre Dizajnér formulárov systému Windows
    'Dá sa upraviť pomocou Dizajnéra formulárov systému Windows.  
    'Nepoužívajte editor kódu na úpravu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.btnOprava = New DevExpress.XtraEditors.ButtonEdit()
        Me.btnNovy = New DevExpress.XtraEditors.ButtonEdit()
        Me.lkpAdresy = New ObneDor.Fw.Win.bLookUpEdit()
        Me.lkpStat = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.txtCisloOrientacne = New ObneDor.Fw.Win.bTextEdit()
        Me.txtUlica = New ObneDor.Fw.Win.bTextEdit()
        Me.BPopupMenuVyber = New ObneDor.Fw.Win.bPopupMenu()
        Me.txtZIP = New ObneDor.Fw.Win.bTextEdit()
        Me.txtMesto = New ObneDor.Fw.Win.bTextEdit()
        Me.txtRegion = New ObneDor.Fw.Win.bTextEdit()
        CType(Me.btnOprava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNovy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkpAdresy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkpStat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCisloOrientacne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUlica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZIP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRegion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOprava
        '
        Me.btnOprava.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOprava.Location = New System.Drawing.Point(436, 21)
        Me.btnOprava.Name = "btnOprava"
        Me.btnOprava.Properties.AutoHeight = False
        EditorButtonImageOptions1.Image = CType(My.Resources.Resources.OpravaXNO, System.Drawing.Image)
        Me.btnOprava.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.btnOprava.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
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
        EditorButtonImageOptions2.Image = CType(My.Resources.Resources.NovyXNO, System.Drawing.Image)
        Me.btnNovy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.btnNovy.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.btnNovy.Size = New System.Drawing.Size(16, 20)
        Me.btnNovy.TabIndex = 11
        Me.btnNovy.TabStop = False
        Me.btnNovy.ToolTip = "Nová adresa <F5>"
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
        EditorButtonImageOptions3.Image = CType(My.Resources.Resources.dolu, System.Drawing.Image)
        Me.lkpAdresy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.lkpAdresy.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lkpAdresy.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.lkpAdresy.Size = New System.Drawing.Size(16, 27)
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
        Me.lkpStat.Location = New System.Drawing.Point(0, 49)
        Me.lkpStat.Name = "lkpStat"
        Me.lkpStat.NoCriteriaAutoHodnota = False
        Me.lkpStat.NoUpAndDown = True
        Me.lkpStat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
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
        Me.txtCisloOrientacne.Location = New System.Drawing.Point(383, 0)
        Me.txtCisloOrientacne.Name = "txtCisloOrientacne"
        Me.txtCisloOrientacne.NoUpAndDown = True
        Me.txtCisloOrientacne.ReadOnlyKeepNormalColors = True
        Me.txtCisloOrientacne.Size = New System.Drawing.Size(52, 20)
        Me.txtCisloOrientacne.TabIndex = 3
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
        Me.txtUlica.Size = New System.Drawing.Size(377, 20)
        Me.txtUlica.TabIndex = 1
        '
        'BPopupMenuVyber
        '
        Me.BPopupMenuVyber.Name = "BPopupMenuVyber"
        '
        'txtZIP
        '
        Me.txtZIP.EnterIndex = 0
        Me.txtZIP.EnterStop = False
        Me.txtZIP.HodnotaAutomatickyPamatat = False
        Me.txtZIP.Location = New System.Drawing.Point(0, 24)
        Me.txtZIP.Name = "txtZIP"
        Me.txtZIP.NoUpAndDown = True
        Me.txtZIP.ReadOnlyKeepNormalColors = True
        Me.txtZIP.Size = New System.Drawing.Size(65, 20)
        Me.txtZIP.TabIndex = 12
        Me.txtZIP.ToolTip = "ZIP kód"
        '
        'txtMesto
        '
        Me.txtMesto.EnterIndex = 0
        Me.txtMesto.EnterStop = False
        Me.txtMesto.HodnotaAutomatickyPamatat = False
        Me.txtMesto.Location = New System.Drawing.Point(71, 24)
        Me.txtMesto.Name = "txtMesto"
        Me.txtMesto.NoUpAndDown = True
        Me.txtMesto.ReadOnlyKeepNormalColors = True
        Me.txtMesto.Size = New System.Drawing.Size(169, 20)
        Me.txtMesto.TabIndex = 13
        '
        'txtRegion
        '
        Me.txtRegion.EnterIndex = 0
        Me.txtRegion.EnterStop = False
        Me.txtRegion.HodnotaAutomatickyPamatat = False
        Me.txtRegion.Location = New System.Drawing.Point(246, 24)
        Me.txtRegion.Name = "txtRegion"
        Me.txtRegion.NoUpAndDown = True
        Me.txtRegion.ReadOnlyKeepNormalColors = True
        Me.txtRegion.Size = New System.Drawing.Size(189, 20)
        Me.txtRegion.TabIndex = 14
        Me.txtRegion.ToolTip = "Región"
        '
        'uPanelAdresaPamZahr
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.txtRegion)
        Me.Controls.Add(Me.txtMesto)
        Me.Controls.Add(Me.txtZIP)
        Me.Controls.Add(Me.btnNovy)
        Me.Controls.Add(Me.btnOprava)
        Me.Controls.Add(Me.lkpAdresy)
        Me.Controls.Add(Me.lkpStat)
        Me.Controls.Add(Me.txtCisloOrientacne)
        Me.Controls.Add(Me.txtUlica)
        Me.MinimumSize = New System.Drawing.Size(150, 63)
        Me.Name = "uPanelAdresaPamZahr"
        Me.Size = New System.Drawing.Size(452, 71)
        CType(Me.btnOprava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNovy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkpAdresy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkpStat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCisloOrientacne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUlica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZIP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRegion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtUlica As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents txtCisloOrientacne As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents lkpStat As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BPopupMenuVyber As ObneDor.Fw.Win.bPopupMenu
    Friend WithEvents lkpAdresy As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents btnOprava As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents btnNovy As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtZIP As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents txtMesto As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents txtRegion As ObneDor.Fw.Win.bTextEdit
End Class
