<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelCisla
    Inherits DevExpress.XtraEditors.XtraUserControl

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
        Me.BPopupMenuVyber = New ObneDor.Fw.Win.bPopupMenu()
        Me.lkpTelefon = New ObneDor.EcoSun.Win.bLookUpEditCislo()
        Me.lkpMail = New ObneDor.EcoSun.Win.bLookUpEditCislo()
        Me.lkpMobil = New ObneDor.EcoSun.Win.bLookUpEditCislo()
        CType(Me.BPopupMenuVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkpTelefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkpMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkpMobil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BPopupMenuVyber
        '
        Me.BPopupMenuVyber.Name = "BPopupMenuVyber"
        '
        'lkpTelefon
        '
        Me.lkpTelefon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkpTelefon.DajLenPrezeranie = False
        Me.lkpTelefon.DetailMember = Nothing
        Me.lkpTelefon.EditValueObject = Nothing
        Me.lkpTelefon.EnterIndex = 0
        Me.lkpTelefon.EnterStop = False
        Me.lkpTelefon.Funkcie = Nothing
        Me.lkpTelefon.HodnotaAutomatickyPamatat = False
        Me.lkpTelefon.Location = New System.Drawing.Point(0, 21)
        Me.lkpTelefon.Name = "lkpTelefon"
        Me.lkpTelefon.NoCriteriaAutoHodnota = False
        Me.lkpTelefon.NoUpAndDown = True
        Me.lkpTelefon.ParentObject = Nothing
        Me.lkpTelefon.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[False]
        EditorButtonImageOptions1.Image = My.Resources.Resources.icon_telephone_16
        Me.lkpTelefon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, True, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.lkpTelefon.Properties.NullText = ""
        Me.lkpTelefon.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.lkpTelefon.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.lkpTelefon.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lkpTelefon.Size = New System.Drawing.Size(100, 20)
        Me.lkpTelefon.TabIndex = 2
        Me.lkpTelefon.VypniEditTlacitka = False
        Me.lkpTelefon.VypniGridTlacitko = True
        Me.lkpTelefon.VypniNovy = False
        Me.lkpTelefon.VypniTriBodkyTlacitka = True
        '
        'lkpMail
        '
        Me.lkpMail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkpMail.DajLenPrezeranie = False
        Me.lkpMail.DetailMember = Nothing
        Me.lkpMail.EditValueObject = Nothing
        Me.lkpMail.EnterIndex = 0
        Me.lkpMail.EnterStop = False
        Me.lkpMail.Funkcie = Nothing
        Me.lkpMail.HodnotaAutomatickyPamatat = False
        Me.lkpMail.Location = New System.Drawing.Point(0, 42)
        Me.lkpMail.Name = "lkpMail"
        Me.lkpMail.NoCriteriaAutoHodnota = False
        Me.lkpMail.NoUpAndDown = True
        Me.lkpMail.ParentObject = Nothing
        Me.lkpMail.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[False]
        EditorButtonImageOptions2.Image = My.Resources.Resources.icon_email_16
        Me.lkpMail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, True, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.lkpMail.Properties.NullText = ""
        Me.lkpMail.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.lkpMail.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.lkpMail.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lkpMail.Size = New System.Drawing.Size(100, 20)
        Me.lkpMail.TabIndex = 3
        Me.lkpMail.VypniEditTlacitka = False
        Me.lkpMail.VypniGridTlacitko = True
        Me.lkpMail.VypniNovy = False
        Me.lkpMail.VypniTriBodkyTlacitka = True
        '
        'lkpMobil
        '
        Me.lkpMobil.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkpMobil.DajLenPrezeranie = False
        Me.lkpMobil.DetailMember = Nothing
        Me.lkpMobil.EditValueObject = Nothing
        Me.lkpMobil.EnterIndex = 0
        Me.lkpMobil.EnterStop = False
        Me.lkpMobil.Funkcie = Nothing
        Me.lkpMobil.HodnotaAutomatickyPamatat = False
        Me.lkpMobil.Location = New System.Drawing.Point(0, 0)
        Me.lkpMobil.Name = "lkpMobil"
        Me.lkpMobil.NoCriteriaAutoHodnota = False
        Me.lkpMobil.NoUpAndDown = True
        Me.lkpMobil.ParentObject = Nothing
        Me.lkpMobil.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[False]
        EditorButtonImageOptions3.Image = My.Resources.Resources.icon_mobile_phone_16
        Me.lkpMobil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, True, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.lkpMobil.Properties.NullText = ""
        Me.lkpMobil.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.lkpMobil.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.lkpMobil.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lkpMobil.Size = New System.Drawing.Size(100, 20)
        Me.lkpMobil.TabIndex = 1
        Me.lkpMobil.VypniEditTlacitka = False
        Me.lkpMobil.VypniGridTlacitko = True
        Me.lkpMobil.VypniNovy = False
        Me.lkpMobil.VypniTriBodkyTlacitka = True
        '
        'uPanelCisla
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.lkpMobil)
        Me.Controls.Add(Me.lkpMail)
        Me.Controls.Add(Me.lkpTelefon)
        Me.MaximumSize = New System.Drawing.Size(0, 63)
        Me.MinimumSize = New System.Drawing.Size(100, 63)
        Me.Name = "uPanelCisla"
        Me.Size = New System.Drawing.Size(100, 63)
        CType(Me.BPopupMenuVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkpTelefon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkpMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkpMobil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BPopupMenuVyber As ObneDor.Fw.Win.bPopupMenu
    Friend WithEvents lkpTelefon As ObneDor.EcoSun.Win.bLookUpEditCislo
    Friend WithEvents lkpMobil As ObneDor.EcoSun.Win.bLookUpEditCislo
    Public WithEvents lkpMail As ObneDor.EcoSun.Win.bLookUpEditCislo

End Class
