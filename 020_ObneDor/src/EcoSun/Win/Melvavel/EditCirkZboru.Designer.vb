Namespace EcoSun.Win.Melvavel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditCirkZboru
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form reimplementuje dispose pre vyčistenie zoznamu komponentov.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžadované objektom Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Poznámka: Nasledujúca procedúra je vyžadovaná Windows Form Designer
    'Je možné ju upraviť pomocou Windows Form Designer.  
    'Nemožno ju upravovať pomocou editora kódov.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl
        Me.BGridLookUpEditMiestoNarodenia = New Fw.Win.bSearchLookUpEditXno
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.BSearchLookUpEditXnoManzel_k = New Fw.Win.bSearchLookUpEditXno
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.BTextEditPopis = New Fw.Win.bTextEdit
        Me.BLookUpEditTyp = New Fw.Win.bImageComboBoxEdit
        Me.BTextEditNazov = New Fw.Win.bTextEdit
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BGridLookUpEditMiestoNarodenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoManzel_k.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 254)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(396, 45)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditMiestoNarodenia)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoManzel_k)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTyp)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(396, 223)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BGridLookUpEditMiestoNarodenia
        '
        Me.BGridLookUpEditMiestoNarodenia.DetailMember = Nothing
        Me.BGridLookUpEditMiestoNarodenia.EnterMoveNextControl = True
        Me.BGridLookUpEditMiestoNarodenia.Funkcie = Nothing
        Me.BGridLookUpEditMiestoNarodenia.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditMiestoNarodenia.Location = New System.Drawing.Point(99, 125)
        Me.BGridLookUpEditMiestoNarodenia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditMiestoNarodenia.Name = "BGridLookUpEditMiestoNarodenia"
        Me.BGridLookUpEditMiestoNarodenia.ParentObject = Nothing
        Me.BGridLookUpEditMiestoNarodenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditMiestoNarodenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditMiestoNarodenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditMiestoNarodenia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BGridLookUpEditMiestoNarodenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BGridLookUpEditMiestoNarodenia.Properties.NullText = "-"
        Me.BGridLookUpEditMiestoNarodenia.Properties.View = Me.GridView1
        Me.BGridLookUpEditMiestoNarodenia.Size = New System.Drawing.Size(292, 20)
        Me.BGridLookUpEditMiestoNarodenia.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditMiestoNarodenia.TabIndex = 137
        Me.BGridLookUpEditMiestoNarodenia.VypniEditTlacitka = False
        Me.BGridLookUpEditMiestoNarodenia.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditMiestoNarodenia.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditXnoManzel_k
        '
        Me.BSearchLookUpEditXnoManzel_k.DetailMember = Nothing
        Me.BSearchLookUpEditXnoManzel_k.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoManzel_k.Funkcie = Nothing
        Me.BSearchLookUpEditXnoManzel_k.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoManzel_k.Location = New System.Drawing.Point(99, 95)
        Me.BSearchLookUpEditXnoManzel_k.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoManzel_k.Name = "BSearchLookUpEditXnoManzel_k"
        Me.BSearchLookUpEditXnoManzel_k.ParentObject = Nothing
        Me.BSearchLookUpEditXnoManzel_k.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoManzel_k.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoManzel_k.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoManzel_k.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoManzel_k.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BSearchLookUpEditXnoManzel_k.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoManzel_k.Properties.View = Me.GridView2
        Me.BSearchLookUpEditXnoManzel_k.Size = New System.Drawing.Size(292, 20)
        Me.BSearchLookUpEditXnoManzel_k.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoManzel_k.TabIndex = 136
        Me.BSearchLookUpEditXnoManzel_k.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoManzel_k.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoManzel_k.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        Me.BTextEditPopis.Location = New System.Drawing.Point(99, 65)
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = False
        Me.BTextEditPopis.Size = New System.Drawing.Size(292, 20)
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        Me.BTextEditPopis.TabIndex = 12
        '
        'BLookUpEditTyp
        '
        Me.BLookUpEditTyp.EnterMoveNextControl = True
        Me.BLookUpEditTyp.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditTyp.Location = New System.Drawing.Point(99, 5)
        Me.BLookUpEditTyp.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditTyp.Name = "BLookUpEditTyp"
        Me.BLookUpEditTyp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTyp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditTyp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BLookUpEditTyp.Properties.NullText = "-"
        Me.BLookUpEditTyp.Size = New System.Drawing.Size(94, 20)
        Me.BLookUpEditTyp.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTyp.TabIndex = 11
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(99, 35)
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = False
        Me.BTextEditNazov.Size = New System.Drawing.Size(292, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov.TabIndex = 10
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem8})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(396, 223)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        Me.LayoutControlItem2.CustomizationFormText = "Názov"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(396, 30)
        Me.LayoutControlItem2.Text = "Názov"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditTyp
        Me.LayoutControlItem4.CustomizationFormText = "Typ"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(198, 30)
        Me.LayoutControlItem4.Text = "Typ"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(198, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(198, 30)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditPopis
        Me.LayoutControlItem5.CustomizationFormText = "Popis"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(396, 30)
        Me.LayoutControlItem5.Text = "Popis"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSearchLookUpEditXnoManzel_k
        Me.LayoutControlItem7.CustomizationFormText = "Správca filialky"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(396, 30)
        Me.LayoutControlItem7.Text = "Správca cirk.zboru"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BGridLookUpEditMiestoNarodenia
        Me.LayoutControlItem8.CustomizationFormText = "Miesto filialky"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(396, 103)
        Me.LayoutControlItem8.Text = "Mesto cirk.zboru"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AllowHotTrack = False
        Me.LayoutControlItem1.Control = Me.BTextEditNazov
        Me.LayoutControlItem1.CustomizationFormText = "Názov stavu"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(175, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(241, 24)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Názov stavu"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditTyp
        Me.LayoutControlItem3.CustomizationFormText = "Typ"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem2"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem3.Text = "Typ"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'EditCirkZboru
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(396, 299)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditCirkZboru"
        Me.Text = "Cirkevný zbor"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BGridLookUpEditMiestoNarodenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoManzel_k.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents BTextEditNazov As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTyp As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSearchLookUpEditXnoManzel_k As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BGridLookUpEditMiestoNarodenia As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
