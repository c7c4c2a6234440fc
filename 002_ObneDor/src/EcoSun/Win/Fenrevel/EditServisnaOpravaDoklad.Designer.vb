Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditServisnaOpravaDoklad
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditServisnaOpravaDoklad))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditUplatnitNaVsetkyOznaceneZaznamy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZauctSkl = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZauctFa = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemUplatnitNaVsetkyOznaceneZaznamy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditEdiExpImp = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemEdiExpImp = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditUplatnitNaVsetkyOznaceneZaznamy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZauctSkl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZauctFa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUplatnitNaVsetkyOznaceneZaznamy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditEdiExpImp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemEdiExpImp, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 243)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(410, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUplatnitNaVsetkyOznaceneZaznamy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZauctSkl)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZauctFa)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditEdiExpImp)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(410, 219)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckEditUplatnitNaVsetkyOznaceneZaznamy
        '
        Me.BCheckEditUplatnitNaVsetkyOznaceneZaznamy.EnterIndex = 0
        Me.BCheckEditUplatnitNaVsetkyOznaceneZaznamy.EnterStop = False
        Me.BCheckEditUplatnitNaVsetkyOznaceneZaznamy.HodnotaAutomatickyPamatat = False
        Me.BCheckEditUplatnitNaVsetkyOznaceneZaznamy.Location = New System.Drawing.Point(15, 184)
        Me.BCheckEditUplatnitNaVsetkyOznaceneZaznamy.MenuManager = Me.BarManagerEdit
        Me.BCheckEditUplatnitNaVsetkyOznaceneZaznamy.Name = "BCheckEditUplatnitNaVsetkyOznaceneZaznamy"
        Me.BCheckEditUplatnitNaVsetkyOznaceneZaznamy.Properties.Caption = "Uplatniť na všetky označené záznamy"
        Me.BCheckEditUplatnitNaVsetkyOznaceneZaznamy.Size = New System.Drawing.Size(380, 20)
        Me.BCheckEditUplatnitNaVsetkyOznaceneZaznamy.StyleController = Me.BLayoutControl1
        Me.BCheckEditUplatnitNaVsetkyOznaceneZaznamy.TabIndex = 6
        '
        'BCheckEditZauctSkl
        '
        Me.BCheckEditZauctSkl.EnterIndex = 0
        Me.BCheckEditZauctSkl.EnterStop = False
        Me.BCheckEditZauctSkl.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZauctSkl.Location = New System.Drawing.Point(15, 45)
        Me.BCheckEditZauctSkl.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZauctSkl.Name = "BCheckEditZauctSkl"
        Me.BCheckEditZauctSkl.Properties.Caption = "Zaúčtovaný skladový doklad"
        Me.BCheckEditZauctSkl.Size = New System.Drawing.Size(380, 20)
        Me.BCheckEditZauctSkl.StyleController = Me.BLayoutControl1
        Me.BCheckEditZauctSkl.TabIndex = 5
        '
        'BCheckEditZauctFa
        '
        Me.BCheckEditZauctFa.EnterIndex = 0
        Me.BCheckEditZauctFa.EnterStop = False
        Me.BCheckEditZauctFa.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZauctFa.Location = New System.Drawing.Point(15, 15)
        Me.BCheckEditZauctFa.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZauctFa.Name = "BCheckEditZauctFa"
        Me.BCheckEditZauctFa.Properties.Caption = "Zaúčtovaná FA"
        Me.BCheckEditZauctFa.Size = New System.Drawing.Size(380, 20)
        Me.BCheckEditZauctFa.StyleController = Me.BLayoutControl1
        Me.BCheckEditZauctFa.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItemUplatnitNaVsetkyOznaceneZaznamy, Me.BLayoutControlItemEdiExpImp, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(410, 219)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 90)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(390, 79)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditZauctFa
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(390, 30)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditZauctSkl
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(390, 30)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItemUplatnitNaVsetkyOznaceneZaznamy
        '
        Me.BLayoutControlItemUplatnitNaVsetkyOznaceneZaznamy.Control = Me.BCheckEditUplatnitNaVsetkyOznaceneZaznamy
        Me.BLayoutControlItemUplatnitNaVsetkyOznaceneZaznamy.Location = New System.Drawing.Point(0, 169)
        Me.BLayoutControlItemUplatnitNaVsetkyOznaceneZaznamy.Name = "BLayoutControlItemUplatnitNaVsetkyOznaceneZaznamy"
        Me.BLayoutControlItemUplatnitNaVsetkyOznaceneZaznamy.Size = New System.Drawing.Size(390, 30)
        Me.BLayoutControlItemUplatnitNaVsetkyOznaceneZaznamy.Text = "Uplatniť na všetky označené záznamy"
        Me.BLayoutControlItemUplatnitNaVsetkyOznaceneZaznamy.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemUplatnitNaVsetkyOznaceneZaznamy.TextVisible = False
        '
        'BCheckEditEdiExpImp
        '
        Me.BCheckEditEdiExpImp.EnterIndex = 0
        Me.BCheckEditEdiExpImp.EnterStop = False
        Me.BCheckEditEdiExpImp.HodnotaAutomatickyPamatat = False
        Me.BCheckEditEdiExpImp.Location = New System.Drawing.Point(15, 75)
        Me.BCheckEditEdiExpImp.Name = "BCheckEditEdiExpImp"
        Me.BCheckEditEdiExpImp.Properties.Caption = "Export do EDI"
        Me.BCheckEditEdiExpImp.Size = New System.Drawing.Size(380, 20)
        Me.BCheckEditEdiExpImp.StyleController = Me.BLayoutControl1
        Me.BCheckEditEdiExpImp.TabIndex = 5
        '
        'BLayoutControlItemEdiExpImp
        '
        Me.BLayoutControlItemEdiExpImp.Control = Me.BCheckEditEdiExpImp
        Me.BLayoutControlItemEdiExpImp.CustomizationFormText = "BLayoutControlItem2"
        Me.BLayoutControlItemEdiExpImp.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlItemEdiExpImp.Name = "BLayoutControlItemEdiExpImp"
        Me.BLayoutControlItemEdiExpImp.Size = New System.Drawing.Size(390, 30)
        Me.BLayoutControlItemEdiExpImp.Text = "BLayoutControlItem2"
        Me.BLayoutControlItemEdiExpImp.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemEdiExpImp.TextVisible = False
        '
        'EditServisnaOpravaDoklad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(410, 287)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditServisnaOpravaDoklad"
        Me.Text = "Servisná oprava dokladu"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditUplatnitNaVsetkyOznaceneZaznamy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZauctSkl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZauctFa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUplatnitNaVsetkyOznaceneZaznamy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditEdiExpImp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemEdiExpImp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditZauctSkl As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZauctFa As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditUplatnitNaVsetkyOznaceneZaznamy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemUplatnitNaVsetkyOznaceneZaznamy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditEdiExpImp As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemEdiExpImp As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
