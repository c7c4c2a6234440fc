<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelDokladOsoba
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
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.lkpOsoba = New ObneDor.EcoSun.Win.bLookUpEditOsoba()
        Me.BPopupMenuVyber = New ObneDor.Fw.Win.bPopupMenu()
        Me.lkpTelefon = New ObneDor.EcoSun.Win.bLookUpEditCislo()
        Me.lkpMail = New ObneDor.EcoSun.Win.bLookUpEditCislo()
        Me.lkpZaradenie = New ObneDor.Fw.Win.bLookUpEditXpc()
        CType(Me.lkpOsoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkpTelefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkpMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkpZaradenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lkpOsoba
        '
        Me.lkpOsoba.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkpOsoba.DajLenPrezeranie = False
        Me.lkpOsoba.DetailMember = Nothing
        Me.lkpOsoba.EditValueObject = Nothing
        Me.lkpOsoba.EnterIndex = 0
        Me.lkpOsoba.EnterStop = True
        Me.lkpOsoba.Funkcie = Nothing
        Me.lkpOsoba.HodnotaAutomatickyPamatat = False
        Me.lkpOsoba.Location = New System.Drawing.Point(0, 0)
        Me.lkpOsoba.Name = "lkpOsoba"
        Me.lkpOsoba.NoCriteriaAutoHodnota = False
        Me.lkpOsoba.NoUpAndDown = True
        Me.lkpOsoba.ParentObject = Nothing
        Me.lkpOsoba.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[True]
        Me.lkpOsoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.lkpOsoba.Properties.NullValuePrompt = "Meno Priezvisko"
        Me.lkpOsoba.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.lkpOsoba.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.lkpOsoba.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lkpOsoba.Size = New System.Drawing.Size(249, 20)
        Me.lkpOsoba.TabIndex = 1
        Me.lkpOsoba.VypniEditTlacitka = False
        Me.lkpOsoba.VypniGridTlacitko = True
        Me.lkpOsoba.VypniTriBodkyTlacitka = True
        '
        'BPopupMenuVyber
        '
        Me.BPopupMenuVyber.Name = "BPopupMenuVyber"
        '
        'lkpTelefon
        '
        Me.lkpTelefon.DajLenPrezeranie = False
        Me.lkpTelefon.DetailMember = Nothing
        Me.lkpTelefon.EditValueObject = Nothing
        Me.lkpTelefon.EnterIndex = 0
        Me.lkpTelefon.EnterStop = True
        Me.lkpTelefon.Funkcie = Nothing
        Me.lkpTelefon.HodnotaAutomatickyPamatat = False
        Me.lkpTelefon.Location = New System.Drawing.Point(0, 21)
        Me.lkpTelefon.Name = "lkpTelefon"
        Me.lkpTelefon.NoCriteriaAutoHodnota = False
        Me.lkpTelefon.NoUpAndDown = True
        Me.lkpTelefon.ParentObject = Nothing
        Me.lkpTelefon.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[True]
        Me.lkpTelefon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, True, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources.icon_mobile_phone_16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", Nothing, Nothing, True)})
        Me.lkpTelefon.Properties.NullText = ""
        Me.lkpTelefon.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.lkpTelefon.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.lkpTelefon.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lkpTelefon.Size = New System.Drawing.Size(134, 20)
        Me.lkpTelefon.TabIndex = 2
        Me.lkpTelefon.VypniEditTlacitka = False
        Me.lkpTelefon.VypniGridTlacitko = True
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
        Me.lkpMail.EnterStop = True
        Me.lkpMail.Funkcie = Nothing
        Me.lkpMail.HodnotaAutomatickyPamatat = False
        Me.lkpMail.Location = New System.Drawing.Point(0, 42)
        Me.lkpMail.Name = "lkpMail"
        Me.lkpMail.NoCriteriaAutoHodnota = False
        Me.lkpMail.NoUpAndDown = True
        Me.lkpMail.ParentObject = Nothing
        Me.lkpMail.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[True]
        Me.lkpMail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, True, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources.icon_email_16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject4, "", Nothing, Nothing, True)})
        Me.lkpMail.Properties.NullText = ""
        Me.lkpMail.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.lkpMail.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.lkpMail.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lkpMail.Size = New System.Drawing.Size(249, 20)
        Me.lkpMail.TabIndex = 4
        Me.lkpMail.VypniEditTlacitka = False
        Me.lkpMail.VypniGridTlacitko = True
        Me.lkpMail.VypniTriBodkyTlacitka = True
        '
        'lkpZaradenie
        '
        Me.lkpZaradenie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkpZaradenie.DajLenPrezeranie = False
        Me.lkpZaradenie.EditValueObject = Nothing
        Me.lkpZaradenie.EnterIndex = 0
        Me.lkpZaradenie.EnterStop = False
        Me.lkpZaradenie.HodnotaAutomatickyPamatat = False
        Me.lkpZaradenie.Location = New System.Drawing.Point(135, 21)
        Me.lkpZaradenie.Name = "lkpZaradenie"
        Me.lkpZaradenie.NoCriteriaAutoHodnota = False
        Me.lkpZaradenie.NoUpAndDown = True
        Me.lkpZaradenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.lkpZaradenie.Properties.NullValuePrompt = "Zaradenie"
        Me.lkpZaradenie.Size = New System.Drawing.Size(114, 20)
        Me.lkpZaradenie.TabIndex = 3
        Me.lkpZaradenie.VypniTriBodkyTlacitka = False
        '
        'uPanelOsoba
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.lkpZaradenie)
        Me.Controls.Add(Me.lkpMail)
        Me.Controls.Add(Me.lkpTelefon)
        Me.Controls.Add(Me.lkpOsoba)
        Me.MaximumSize = New System.Drawing.Size(0, 63)
        Me.MinimumSize = New System.Drawing.Size(100, 63)
        Me.Name = "uPanelOsoba"
        Me.Size = New System.Drawing.Size(249, 63)
        CType(Me.lkpOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkpTelefon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkpMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkpZaradenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents lkpOsoba As bLookUpEditOsoba
    Friend WithEvents BPopupMenuVyber As ObneDor.Fw.Win.bPopupMenu
    Friend WithEvents lkpTelefon As bLookUpEditCislo
    Friend WithEvents lkpMail As bLookUpEditCislo
    Friend WithEvents lkpZaradenie As Fw.Win.bLookUpEditXpc
End Class
