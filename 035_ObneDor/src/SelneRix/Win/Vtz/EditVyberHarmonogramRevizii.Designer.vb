Namespace SelneRix.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditVyberHarmonogramRevizii
    Inherits ObneDor.Fw.win.bXtraForm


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
        Me.BCheckEditCenyPrehliadok = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonHarmonogram = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSearchLookUpEditXnoPrevadzka = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditXnoOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciCenyPrehliadok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditAjVyradeneZariadenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditCenyPrehliadok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCenyPrehliadok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAjVyradeneZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAjVyradeneZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCenyPrehliadok)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonHarmonogram)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoOrganizacia)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(608, 0, 650, 400)
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(334, 148)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckEditCenyPrehliadok
        '
        Me.BCheckEditCenyPrehliadok.EnterIndex = 0
        Me.BCheckEditCenyPrehliadok.EnterStop = False
        Me.BCheckEditCenyPrehliadok.HodnotaAutomatickyPamatat = False
        Me.BCheckEditCenyPrehliadok.Location = New System.Drawing.Point(12, 60)
        Me.BCheckEditCenyPrehliadok.Name = "BCheckEditCenyPrehliadok"
        Me.BCheckEditCenyPrehliadok.Properties.Caption = "Vyčísliť ceny prehliadok"
        Me.BCheckEditCenyPrehliadok.Size = New System.Drawing.Size(310, 20)
        Me.BCheckEditCenyPrehliadok.StyleController = Me.BLayoutControl1
        Me.BCheckEditCenyPrehliadok.TabIndex = 7
        '
        'BSimpleButtonHarmonogram
        '
        Me.BSimpleButtonHarmonogram.EnterIndex = 0
        Me.BSimpleButtonHarmonogram.EnterMoveNextControl = False
        Me.BSimpleButtonHarmonogram.EnterStop = False
        Me.BSimpleButtonHarmonogram.Location = New System.Drawing.Point(177, 108)
        Me.BSimpleButtonHarmonogram.Name = "BSimpleButtonHarmonogram"
        Me.BSimpleButtonHarmonogram.PaintDisabledAsEnabled = False
        Me.BSimpleButtonHarmonogram.Size = New System.Drawing.Size(145, 22)
        Me.BSimpleButtonHarmonogram.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonHarmonogram.TabIndex = 6
        Me.BSimpleButtonHarmonogram.Text = "Harmonogram revízií"
        '
        'BSearchLookUpEditXnoPrevadzka
        '
        Me.BSearchLookUpEditXnoPrevadzka.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoPrevadzka.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoPrevadzka.DetailMember = Nothing
        Me.BSearchLookUpEditXnoPrevadzka.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoPrevadzka.EnterIndex = 0
        Me.BSearchLookUpEditXnoPrevadzka.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoPrevadzka.EnterStop = False
        Me.BSearchLookUpEditXnoPrevadzka.Funkcie = Nothing
        Me.BSearchLookUpEditXnoPrevadzka.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoPrevadzka.Location = New System.Drawing.Point(80, 36)
        Me.BSearchLookUpEditXnoPrevadzka.Name = "BSearchLookUpEditXnoPrevadzka"
        Me.BSearchLookUpEditXnoPrevadzka.NoUpAndDown = True
        Me.BSearchLookUpEditXnoPrevadzka.OknoZVonka = False
        Me.BSearchLookUpEditXnoPrevadzka.ParentObject = Nothing
        Me.BSearchLookUpEditXnoPrevadzka.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoPrevadzka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoPrevadzka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoPrevadzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoPrevadzka.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoPrevadzka.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditXnoPrevadzka.Size = New System.Drawing.Size(242, 20)
        Me.BSearchLookUpEditXnoPrevadzka.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoPrevadzka.TabIndex = 5
        Me.BSearchLookUpEditXnoPrevadzka.VypniEditTlacitka = True
        Me.BSearchLookUpEditXnoPrevadzka.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditXnoPrevadzka.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditXnoOrganizacia
        '
        Me.BSearchLookUpEditXnoOrganizacia.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoOrganizacia.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoOrganizacia.DetailMember = Nothing
        Me.BSearchLookUpEditXnoOrganizacia.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoOrganizacia.EnterIndex = 0
        Me.BSearchLookUpEditXnoOrganizacia.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoOrganizacia.EnterStop = False
        Me.BSearchLookUpEditXnoOrganizacia.Funkcie = Nothing
        Me.BSearchLookUpEditXnoOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoOrganizacia.Location = New System.Drawing.Point(80, 12)
        Me.BSearchLookUpEditXnoOrganizacia.Name = "BSearchLookUpEditXnoOrganizacia"
        Me.BSearchLookUpEditXnoOrganizacia.NoUpAndDown = True
        Me.BSearchLookUpEditXnoOrganizacia.OknoZVonka = False
        Me.BSearchLookUpEditXnoOrganizacia.ParentObject = Nothing
        Me.BSearchLookUpEditXnoOrganizacia.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoOrganizacia.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoOrganizacia.Properties.PopupView = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpEditXnoOrganizacia.Size = New System.Drawing.Size(242, 20)
        Me.BSearchLookUpEditXnoOrganizacia.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoOrganizacia.TabIndex = 4
        Me.BSearchLookUpEditXnoOrganizacia.VypniEditTlacitka = True
        Me.BSearchLookUpEditXnoOrganizacia.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditXnoOrganizacia.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.lciCenyPrehliadok, Me.BLayoutControlItem4})
        Me.BLayoutControlGroup1.Name = "Root"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(334, 148)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSearchLookUpEditXnoOrganizacia
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(314, 24)
        Me.BLayoutControlItem1.Text = "Organizácia"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(165, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSearchLookUpEditXnoPrevadzka
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(314, 24)
        Me.BLayoutControlItem2.Text = "Prevádzka"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(56, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BSimpleButtonHarmonogram
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(165, 96)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(149, 32)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'lciCenyPrehliadok
        '
        Me.lciCenyPrehliadok.Control = Me.BCheckEditCenyPrehliadok
        Me.lciCenyPrehliadok.Location = New System.Drawing.Point(0, 48)
        Me.lciCenyPrehliadok.Name = "lciCenyPrehliadok"
        Me.lciCenyPrehliadok.Size = New System.Drawing.Size(314, 24)
        Me.lciCenyPrehliadok.TextSize = New System.Drawing.Size(0, 0)
        Me.lciCenyPrehliadok.TextVisible = False
        '
        'BCheckEditAjVyradeneZariadenia
        '
        Me.BCheckEditAjVyradeneZariadenia.EnterIndex = 0
        Me.BCheckEditAjVyradeneZariadenia.EnterStop = False
        Me.BCheckEditAjVyradeneZariadenia.HodnotaAutomatickyPamatat = False
        Me.BCheckEditAjVyradeneZariadenia.Location = New System.Drawing.Point(12, 84)
        Me.BCheckEditAjVyradeneZariadenia.Name = "BCheckEditAjVyradeneZariadenia"
        Me.BCheckEditAjVyradeneZariadenia.Properties.Caption = "Zaradiť aj vyradené zariadenia"
        Me.BCheckEditAjVyradeneZariadenia.Size = New System.Drawing.Size(310, 20)
        Me.BCheckEditAjVyradeneZariadenia.StyleController = Me.BLayoutControl1
        Me.BCheckEditAjVyradeneZariadenia.TabIndex = 8
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditAjVyradeneZariadenia
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(314, 24)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'EditVyberHarmonogramRevizii
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(334, 148)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditVyberHarmonogramRevizii"
        Me.Text = "Výber pre harmonogram revízií"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditCenyPrehliadok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCenyPrehliadok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAjVyradeneZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSearchLookUpEditXnoOrganizacia As Fw.Win.bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSearchLookUpEditXnoPrevadzka As Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonHarmonogram As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditCenyPrehliadok As Fw.Win.bCheckEdit
    Friend WithEvents lciCenyPrehliadok As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditAjVyradeneZariadenia As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
End Class
End Namespace
