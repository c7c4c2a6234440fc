Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPamStravovaciaCena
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPamStravovaciaCena))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditCenaJedla = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrispevokSF = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrispevokZamestnavatela = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDoplatokZamestnanca = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditPlatiOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditPlatiDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditAktivna = New ObneDor.Fw.Win.bCheckEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutSF = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutZamestnavatel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutZamestnanec = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutPlatiOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutPlatiDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutAktivna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditCenaJedla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrispevokSF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrispevokZamestnavatela.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDoplatokZamestnanca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatiOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatiOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatiDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatiDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAktivna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutSF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZamestnavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZamestnanec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPlatiOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPlatiDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutAktivna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 260)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(473, 44)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaJedla)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrispevokSF)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrispevokZamestnavatela)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDoplatokZamestnanca)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPlatiOd)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPlatiDo)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAktivna)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(795, 67, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(473, 236)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditCenaJedla
        '
        Me.BCalcEditCenaJedla.EnterIndex = 0
        Me.BCalcEditCenaJedla.EnterStop = False
        Me.BCalcEditCenaJedla.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaJedla.Location = New System.Drawing.Point(171, 12)
        Me.BCalcEditCenaJedla.Name = "BCalcEditCenaJedla"
        Me.BCalcEditCenaJedla.NemenitDisabledColor = False
        Me.BCalcEditCenaJedla.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaJedla.NezobrazovatNulu = False
        Me.BCalcEditCenaJedla.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditCenaJedla.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditCenaJedla.Size = New System.Drawing.Size(120, 20)
        Me.BCalcEditCenaJedla.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaJedla.TabIndex = 4
        Me.BCalcEditCenaJedla.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrispevokSF
        '
        Me.BCalcEditPrispevokSF.EnterIndex = 0
        Me.BCalcEditPrispevokSF.EnterStop = False
        Me.BCalcEditPrispevokSF.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrispevokSF.Location = New System.Drawing.Point(171, 36)
        Me.BCalcEditPrispevokSF.Name = "BCalcEditPrispevokSF"
        Me.BCalcEditPrispevokSF.NemenitDisabledColor = False
        Me.BCalcEditPrispevokSF.NezobrazovatKalkulacku = True
        Me.BCalcEditPrispevokSF.NezobrazovatNulu = False
        Me.BCalcEditPrispevokSF.Size = New System.Drawing.Size(120, 20)
        Me.BCalcEditPrispevokSF.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrispevokSF.TabIndex = 5
        Me.BCalcEditPrispevokSF.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrispevokZamestnavatela
        '
        Me.BCalcEditPrispevokZamestnavatela.EnterIndex = 0
        Me.BCalcEditPrispevokZamestnavatela.EnterStop = False
        Me.BCalcEditPrispevokZamestnavatela.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrispevokZamestnavatela.Location = New System.Drawing.Point(171, 60)
        Me.BCalcEditPrispevokZamestnavatela.Name = "BCalcEditPrispevokZamestnavatela"
        Me.BCalcEditPrispevokZamestnavatela.NemenitDisabledColor = False
        Me.BCalcEditPrispevokZamestnavatela.NezobrazovatKalkulacku = True
        Me.BCalcEditPrispevokZamestnavatela.NezobrazovatNulu = False
        Me.BCalcEditPrispevokZamestnavatela.Properties.ReadOnly = True
        Me.BCalcEditPrispevokZamestnavatela.Size = New System.Drawing.Size(120, 20)
        Me.BCalcEditPrispevokZamestnavatela.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrispevokZamestnavatela.TabIndex = 6
        Me.BCalcEditPrispevokZamestnavatela.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDoplatokZamestnanca
        '
        Me.BCalcEditDoplatokZamestnanca.EnterIndex = 0
        Me.BCalcEditDoplatokZamestnanca.EnterStop = False
        Me.BCalcEditDoplatokZamestnanca.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDoplatokZamestnanca.Location = New System.Drawing.Point(171, 84)
        Me.BCalcEditDoplatokZamestnanca.Name = "BCalcEditDoplatokZamestnanca"
        Me.BCalcEditDoplatokZamestnanca.NemenitDisabledColor = False
        Me.BCalcEditDoplatokZamestnanca.NezobrazovatKalkulacku = True
        Me.BCalcEditDoplatokZamestnanca.NezobrazovatNulu = False
        Me.BCalcEditDoplatokZamestnanca.Properties.ReadOnly = True
        Me.BCalcEditDoplatokZamestnanca.Size = New System.Drawing.Size(120, 20)
        Me.BCalcEditDoplatokZamestnanca.StyleController = Me.BLayoutControl1
        Me.BCalcEditDoplatokZamestnanca.TabIndex = 7
        Me.BCalcEditDoplatokZamestnanca.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditPlatiOd
        '
        Me.BDateEditPlatiOd.EditValue = New Date(2026, 10, 1, 0, 0, 0, 0)
        Me.BDateEditPlatiOd.EnterIndex = 0
        Me.BDateEditPlatiOd.EnterStop = False
        Me.BDateEditPlatiOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatiOd.Location = New System.Drawing.Point(171, 108)
        Me.BDateEditPlatiOd.Name = "BDateEditPlatiOd"
        Me.BDateEditPlatiOd.NoUpAndDown = True
        Me.BDateEditPlatiOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatiOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatiOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatiOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatiOd.Size = New System.Drawing.Size(120, 20)
        Me.BDateEditPlatiOd.StyleController = Me.BLayoutControl1
        Me.BDateEditPlatiOd.TabIndex = 8
        '
        'BDateEditPlatiDo
        '
        Me.BDateEditPlatiDo.EditValue = New Date(2026, 10, 1, 0, 0, 0, 0)
        Me.BDateEditPlatiDo.EnterIndex = 0
        Me.BDateEditPlatiDo.EnterStop = False
        Me.BDateEditPlatiDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatiDo.Location = New System.Drawing.Point(171, 132)
        Me.BDateEditPlatiDo.Name = "BDateEditPlatiDo"
        Me.BDateEditPlatiDo.NoUpAndDown = True
        Me.BDateEditPlatiDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatiDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatiDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatiDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatiDo.Size = New System.Drawing.Size(120, 20)
        Me.BDateEditPlatiDo.StyleController = Me.BLayoutControl1
        Me.BDateEditPlatiDo.TabIndex = 9
        '
        'BCheckEditAktivna
        '
        Me.BCheckEditAktivna.EnterIndex = 0
        Me.BCheckEditAktivna.EnterStop = False
        Me.BCheckEditAktivna.HodnotaAutomatickyPamatat = False
        Me.BCheckEditAktivna.Location = New System.Drawing.Point(12, 156)
        Me.BCheckEditAktivna.Name = "BCheckEditAktivna"
        Me.BCheckEditAktivna.Properties.Caption = "Aktívna"
        Me.BCheckEditAktivna.Size = New System.Drawing.Size(59, 20)
        Me.BCheckEditAktivna.StyleController = Me.BLayoutControl1
        Me.BCheckEditAktivna.TabIndex = 10
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutCena, Me.LayoutSF, Me.LayoutZamestnavatel, Me.LayoutZamestnanec, Me.LayoutPlatiOd, Me.LayoutPlatiDo, Me.LayoutAktivna, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem3})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(473, 236)
        Me.Root.TextVisible = False
        '
        'LayoutCena
        '
        Me.LayoutCena.Control = Me.BCalcEditCenaJedla
        Me.LayoutCena.Location = New System.Drawing.Point(0, 0)
        Me.LayoutCena.Name = "LayoutBCalcEditCenaJedla"
        Me.LayoutCena.Size = New System.Drawing.Size(283, 24)
        Me.LayoutCena.Text = "Cena jedla / ks"
        Me.LayoutCena.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutSF
        '
        Me.LayoutSF.Control = Me.BCalcEditPrispevokSF
        Me.LayoutSF.Location = New System.Drawing.Point(0, 24)
        Me.LayoutSF.Name = "LayoutBCalcEditPrispevokSF"
        Me.LayoutSF.Size = New System.Drawing.Size(283, 24)
        Me.LayoutSF.Text = "Príspevok SF / ks"
        Me.LayoutSF.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutZamestnavatel
        '
        Me.LayoutZamestnavatel.Control = Me.BCalcEditPrispevokZamestnavatela
        Me.LayoutZamestnavatel.Location = New System.Drawing.Point(0, 48)
        Me.LayoutZamestnavatel.Name = "LayoutBCalcEditPrispevokZamestnavatela"
        Me.LayoutZamestnavatel.Size = New System.Drawing.Size(283, 24)
        Me.LayoutZamestnavatel.Text = "Príspevok zamestnávateľa / ks"
        Me.LayoutZamestnavatel.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutZamestnanec
        '
        Me.LayoutZamestnanec.Control = Me.BCalcEditDoplatokZamestnanca
        Me.LayoutZamestnanec.Location = New System.Drawing.Point(0, 72)
        Me.LayoutZamestnanec.Name = "LayoutBCalcEditDoplatokZamestnanca"
        Me.LayoutZamestnanec.Size = New System.Drawing.Size(283, 24)
        Me.LayoutZamestnanec.Text = "Doplatok zamestnanca / ks"
        Me.LayoutZamestnanec.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutPlatiOd
        '
        Me.LayoutPlatiOd.Control = Me.BDateEditPlatiOd
        Me.LayoutPlatiOd.Location = New System.Drawing.Point(0, 96)
        Me.LayoutPlatiOd.Name = "LayoutBDateEditPlatiOd"
        Me.LayoutPlatiOd.Size = New System.Drawing.Size(283, 24)
        Me.LayoutPlatiOd.Text = "Platí od"
        Me.LayoutPlatiOd.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutPlatiDo
        '
        Me.LayoutPlatiDo.Control = Me.BDateEditPlatiDo
        Me.LayoutPlatiDo.Location = New System.Drawing.Point(0, 120)
        Me.LayoutPlatiDo.Name = "LayoutBDateEditPlatiDo"
        Me.LayoutPlatiDo.Size = New System.Drawing.Size(283, 24)
        Me.LayoutPlatiDo.Text = "Platí do"
        Me.LayoutPlatiDo.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutAktivna
        '
        Me.LayoutAktivna.Control = Me.BCheckEditAktivna
        Me.LayoutAktivna.Location = New System.Drawing.Point(0, 144)
        Me.LayoutAktivna.Name = "LayoutAktivna"
        Me.LayoutAktivna.Size = New System.Drawing.Size(63, 24)
        Me.LayoutAktivna.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 168)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(283, 48)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(63, 144)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(220, 24)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(283, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(170, 216)
        '
        'EditPamStravovaciaCena
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(473, 304)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPamStravovaciaCena"
        Me.Text = "Cena stravy"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditCenaJedla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevokSF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevokZamestnavatela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDoplatokZamestnanca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatiOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatiOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatiDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatiDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAktivna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutSF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZamestnavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZamestnanec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPlatiOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPlatiDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutAktivna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BCalcEditCenaJedla As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrispevokSF As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrispevokZamestnavatela As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDoplatokZamestnanca As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDateEditPlatiOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditPlatiDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCheckEditAktivna As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutCena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutSF As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutZamestnavatel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutZamestnanec As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutPlatiOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutPlatiDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutAktivna As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
