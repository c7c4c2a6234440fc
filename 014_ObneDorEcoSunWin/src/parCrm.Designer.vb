<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parCrm
    Inherits ObneDor.EcoSun.Win._parEcoSun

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

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parCrm))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditVykazPraceVzdy = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkCislovatIdOrganizacie = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkXapiPouzivat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditDovolZmenuPodpripadu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPriamyZapisOsoby = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemVykazPrace = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemVykazPraceVzdy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditVoVykazeVCaseZobrazSekundy = New ObneDor.Fw.Win.bCheckEdit()
        Me.layVPSekundy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditVoVykazPreceVCaseKoncaPrednastavZobrazovatTeraz = New ObneDor.Fw.Win.bCheckEdit()
        Me.layCasKOncaAkoTeraz = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditVykazPraceVzdy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCislovatIdOrganizacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkXapiPouzivat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDovolZmenuPodpripadu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPriamyZapisOsoby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVykazPrace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVykazPraceVzdy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVoVykazeVCaseZobrazSekundy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVPSekundy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVoVykazPreceVCaseKoncaPrednastavZobrazovatTeraz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCasKOncaAkoTeraz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVoVykazPreceVCaseKoncaPrednastavZobrazovatTeraz)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVoVykazeVCaseZobrazSekundy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVykazPraceVzdy)
        Me.BLayoutControl1.Controls.Add(Me.chkCislovatIdOrganizacie)
        Me.BLayoutControl1.Controls.Add(Me.chkXapiPouzivat)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDovolZmenuPodpripadu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPriamyZapisOsoby)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(568, 70, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditVykazPraceVzdy
        '
        Me.BCheckEditVykazPraceVzdy.EnterIndex = 0
        Me.BCheckEditVykazPraceVzdy.EnterStop = False
        Me.BCheckEditVykazPraceVzdy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVykazPraceVzdy, "BCheckEditVykazPraceVzdy")
        Me.BCheckEditVykazPraceVzdy.Name = "BCheckEditVykazPraceVzdy"
        Me.BCheckEditVykazPraceVzdy.Properties.Caption = resources.GetString("BCheckEditVykazPraceVzdy.Properties.Caption")
        Me.BCheckEditVykazPraceVzdy.StyleController = Me.BLayoutControl1
        '
        'chkCislovatIdOrganizacie
        '
        Me.chkCislovatIdOrganizacie.EnterIndex = 0
        Me.chkCislovatIdOrganizacie.EnterMoveNextControl = True
        Me.chkCislovatIdOrganizacie.EnterStop = False
        Me.chkCislovatIdOrganizacie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCislovatIdOrganizacie, "chkCislovatIdOrganizacie")
        Me.chkCislovatIdOrganizacie.Name = "chkCislovatIdOrganizacie"
        Me.chkCislovatIdOrganizacie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkCislovatIdOrganizacie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkCislovatIdOrganizacie.Properties.Caption = resources.GetString("chkCislovatIdOrganizacie.Properties.Caption")
        Me.chkCislovatIdOrganizacie.StyleController = Me.BLayoutControl1
        '
        'chkXapiPouzivat
        '
        Me.chkXapiPouzivat.EnterIndex = 0
        Me.chkXapiPouzivat.EnterMoveNextControl = True
        Me.chkXapiPouzivat.EnterStop = False
        Me.chkXapiPouzivat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkXapiPouzivat, "chkXapiPouzivat")
        Me.chkXapiPouzivat.Name = "chkXapiPouzivat"
        Me.chkXapiPouzivat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkXapiPouzivat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkXapiPouzivat.Properties.Caption = resources.GetString("chkXapiPouzivat.Properties.Caption")
        Me.chkXapiPouzivat.StyleController = Me.BLayoutControl1
        '
        'BCheckEditDovolZmenuPodpripadu
        '
        Me.BCheckEditDovolZmenuPodpripadu.EnterIndex = 0
        Me.BCheckEditDovolZmenuPodpripadu.EnterMoveNextControl = True
        Me.BCheckEditDovolZmenuPodpripadu.EnterStop = False
        Me.BCheckEditDovolZmenuPodpripadu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDovolZmenuPodpripadu, "BCheckEditDovolZmenuPodpripadu")
        Me.BCheckEditDovolZmenuPodpripadu.Name = "BCheckEditDovolZmenuPodpripadu"
        Me.BCheckEditDovolZmenuPodpripadu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditDovolZmenuPodpripadu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditDovolZmenuPodpripadu.Properties.Caption = resources.GetString("BCheckEditDovolZmenuPodpripadu.Properties.Caption")
        Me.BCheckEditDovolZmenuPodpripadu.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPriamyZapisOsoby
        '
        Me.BCheckEditPriamyZapisOsoby.EnterIndex = 0
        Me.BCheckEditPriamyZapisOsoby.EnterMoveNextControl = True
        Me.BCheckEditPriamyZapisOsoby.EnterStop = False
        Me.BCheckEditPriamyZapisOsoby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPriamyZapisOsoby, "BCheckEditPriamyZapisOsoby")
        Me.BCheckEditPriamyZapisOsoby.Name = "BCheckEditPriamyZapisOsoby"
        Me.BCheckEditPriamyZapisOsoby.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPriamyZapisOsoby.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPriamyZapisOsoby.Properties.Caption = resources.GetString("BCheckEditPriamyZapisOsoby.Properties.Caption")
        Me.BCheckEditPriamyZapisOsoby.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem1, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.SimpleLabelItem2, Me.LayoutControlItem1, Me.SimpleLabelItemVykazPrace, Me.EmptySpaceItem3, Me.BLayoutControlItemVykazPraceVzdy, Me.layVPSekundy, Me.layCasKOncaAkoTeraz})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 320)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(153, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkCislovatIdOrganizacie
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(500, 24)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditPriamyZapisOsoby
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(500, 24)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditDovolZmenuPodpripadu
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 65)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(500, 24)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 89)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(500, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 239)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(500, 61)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 198)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(153, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkXapiPouzivat
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 215)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(500, 24)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SimpleLabelItemVykazPrace
        '
        Me.SimpleLabelItemVykazPrace.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemVykazPrace.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemVykazPrace.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemVykazPrace.Location = New System.Drawing.Point(0, 99)
        Me.SimpleLabelItemVykazPrace.Name = "SimpleLabelItemVykazPrace"
        Me.SimpleLabelItemVykazPrace.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItemVykazPrace, "SimpleLabelItemVykazPrace")
        Me.SimpleLabelItemVykazPrace.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemVykazPrace.TextSize = New System.Drawing.Size(157, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 188)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(500, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemVykazPraceVzdy
        '
        Me.BLayoutControlItemVykazPraceVzdy.Control = Me.BCheckEditVykazPraceVzdy
        Me.BLayoutControlItemVykazPraceVzdy.Location = New System.Drawing.Point(0, 116)
        Me.BLayoutControlItemVykazPraceVzdy.Name = "BLayoutControlItemVykazPraceVzdy"
        Me.BLayoutControlItemVykazPraceVzdy.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItemVykazPraceVzdy.TextVisible = False
        '
        'BCheckEditVoVykazeVCaseZobrazSekundy
        '
        Me.BCheckEditVoVykazeVCaseZobrazSekundy.EnterIndex = 0
        Me.BCheckEditVoVykazeVCaseZobrazSekundy.EnterStop = False
        Me.BCheckEditVoVykazeVCaseZobrazSekundy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVoVykazeVCaseZobrazSekundy, "BCheckEditVoVykazeVCaseZobrazSekundy")
        Me.BCheckEditVoVykazeVCaseZobrazSekundy.Name = "BCheckEditVoVykazeVCaseZobrazSekundy"
        Me.BCheckEditVoVykazeVCaseZobrazSekundy.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditVoVykazeVCaseZobrazSekundy.StyleController = Me.BLayoutControl1
        '
        'layVPSekundy
        '
        Me.layVPSekundy.Control = Me.BCheckEditVoVykazeVCaseZobrazSekundy
        Me.layVPSekundy.Location = New System.Drawing.Point(0, 140)
        Me.layVPSekundy.Name = "layVPSekundy"
        Me.layVPSekundy.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.layVPSekundy, "layVPSekundy")
        Me.layVPSekundy.TextVisible = False
        '
        'BCheckEditVoVykazPreceVCaseKoncaPrednastavZobrazovatTeraz
        '
        Me.BCheckEditVoVykazPreceVCaseKoncaPrednastavZobrazovatTeraz.EnterIndex = 0
        Me.BCheckEditVoVykazPreceVCaseKoncaPrednastavZobrazovatTeraz.EnterStop = False
        Me.BCheckEditVoVykazPreceVCaseKoncaPrednastavZobrazovatTeraz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVoVykazPreceVCaseKoncaPrednastavZobrazovatTeraz, "BCheckEditVoVykazPreceVCaseKoncaPrednastavZobrazovatTeraz")
        Me.BCheckEditVoVykazPreceVCaseKoncaPrednastavZobrazovatTeraz.Name = "BCheckEditVoVykazPreceVCaseKoncaPrednastavZobrazovatTeraz"
        Me.BCheckEditVoVykazPreceVCaseKoncaPrednastavZobrazovatTeraz.Properties.Caption = resources.GetString("BCheckEdit2.Properties.Caption")
        Me.BCheckEditVoVykazPreceVCaseKoncaPrednastavZobrazovatTeraz.StyleController = Me.BLayoutControl1
        '
        'layCasKOncaAkoTeraz
        '
        Me.layCasKOncaAkoTeraz.Control = Me.BCheckEditVoVykazPreceVCaseKoncaPrednastavZobrazovatTeraz
        Me.layCasKOncaAkoTeraz.Location = New System.Drawing.Point(0, 164)
        Me.layCasKOncaAkoTeraz.Name = "layCasKOncaAkoTeraz"
        Me.layCasKOncaAkoTeraz.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.layCasKOncaAkoTeraz, "layCasKOncaAkoTeraz")
        Me.layCasKOncaAkoTeraz.TextVisible = False
        '
        'parCrm
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parCrm"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditVykazPraceVzdy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCislovatIdOrganizacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkXapiPouzivat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDovolZmenuPodpripadu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPriamyZapisOsoby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVykazPrace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVykazPraceVzdy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVoVykazeVCaseZobrazSekundy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVPSekundy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVoVykazPreceVCaseKoncaPrednastavZobrazovatTeraz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCasKOncaAkoTeraz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents chkXapiPouzivat As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents chkCislovatIdOrganizacie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditDovolZmenuPodpripadu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPriamyZapisOsoby As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVykazPraceVzdy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents SimpleLabelItemVykazPrace As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemVykazPraceVzdy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVoVykazPreceVCaseKoncaPrednastavZobrazovatTeraz As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVoVykazeVCaseZobrazSekundy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layVPSekundy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layCasKOncaAkoTeraz As ObneDor.Fw.Win.bLayoutControlItem
End Class
