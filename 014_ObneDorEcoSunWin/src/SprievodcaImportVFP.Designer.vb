<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SprievodcaImportVFP
    Inherits bXtraFormEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.btnPrepoctyOASIS = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditViacNezobrazovat = New ObneDor.Fw.Win.bCheckEdit()
        Me.btnKoniec = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnImportWinPU = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnImportWinJU = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnKontrolaLicencii = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnKontrolaVlastnejOrganizacie = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnKontrolaVlastnehoBU = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnImportWinOASIS1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnPrepoctyPU = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnPrepoctyJU = New ObneDor.Fw.Win.bSimpleButton()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laybtnPrepoctyOASIS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laybtnImportWinOASIS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laybtnImportWinJU = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laybtnImportWinPU = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laybtnKontrolaVlOrgBU = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laybtnImportWinJU1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laybtnPrepoctyPU = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laybtnPrepoctyJU = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.laybtnKontrolaVlOrg = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.btnOtvorennieVlOrg = New ObneDor.Fw.Win.bSimpleButton()
        Me.laybtnImportWinJU4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditViacNezobrazovat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laybtnPrepoctyOASIS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laybtnImportWinOASIS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laybtnImportWinJU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laybtnImportWinPU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laybtnKontrolaVlOrgBU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laybtnImportWinJU1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laybtnPrepoctyPU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laybtnPrepoctyJU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laybtnKontrolaVlOrg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laybtnImportWinJU4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.btnPrepoctyOASIS)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditViacNezobrazovat)
        Me.BLayoutControl1.Controls.Add(Me.btnKoniec)
        Me.BLayoutControl1.Controls.Add(Me.btnImportWinPU)
        Me.BLayoutControl1.Controls.Add(Me.btnImportWinJU)
        Me.BLayoutControl1.Controls.Add(Me.btnKontrolaLicencii)
        Me.BLayoutControl1.Controls.Add(Me.btnKontrolaVlastnejOrganizacie)
        Me.BLayoutControl1.Controls.Add(Me.btnKontrolaVlastnehoBU)
        Me.BLayoutControl1.Controls.Add(Me.btnImportWinOASIS1)
        Me.BLayoutControl1.Controls.Add(Me.btnPrepoctyPU)
        Me.BLayoutControl1.Controls.Add(Me.btnPrepoctyJU)
        Me.BLayoutControl1.Controls.Add(Me.btnOtvorennieVlOrg)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(864, 187, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(800, 450)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'btnPrepoctyOASIS
        '
        Me.btnPrepoctyOASIS.EnterIndex = 0
        Me.btnPrepoctyOASIS.EnterMoveNextControl = False
        Me.btnPrepoctyOASIS.EnterStop = False
        Me.btnPrepoctyOASIS.Location = New System.Drawing.Point(12, 38)
        Me.btnPrepoctyOASIS.Name = "btnPrepoctyOASIS"
        Me.btnPrepoctyOASIS.PaintDisabledAsEnabled = False
        Me.btnPrepoctyOASIS.Size = New System.Drawing.Size(283, 22)
        Me.btnPrepoctyOASIS.StyleController = Me.BLayoutControl1
        Me.btnPrepoctyOASIS.TabIndex = 6
        Me.btnPrepoctyOASIS.Text = "Spustenie prepočtov po importe"
        '
        'BCheckEditViacNezobrazovat
        '
        Me.BCheckEditViacNezobrazovat.EnterIndex = 0
        Me.BCheckEditViacNezobrazovat.EnterStop = False
        Me.BCheckEditViacNezobrazovat.HodnotaAutomatickyPamatat = False
        Me.BCheckEditViacNezobrazovat.Location = New System.Drawing.Point(12, 416)
        Me.BCheckEditViacNezobrazovat.Name = "BCheckEditViacNezobrazovat"
        Me.BCheckEditViacNezobrazovat.Properties.Caption = "Viac tento formulár nezobrazovať"
        Me.BCheckEditViacNezobrazovat.Size = New System.Drawing.Size(185, 20)
        Me.BCheckEditViacNezobrazovat.StyleController = Me.BLayoutControl1
        Me.BCheckEditViacNezobrazovat.TabIndex = 5
        '
        'btnKoniec
        '
        Me.btnKoniec.EnterIndex = 0
        Me.btnKoniec.EnterMoveNextControl = False
        Me.btnKoniec.EnterStop = False
        Me.btnKoniec.ImageOptions.Image = My.Resources.Resources.Action_Close
        Me.btnKoniec.Location = New System.Drawing.Point(602, 416)
        Me.btnKoniec.Name = "btnKoniec"
        Me.btnKoniec.PaintDisabledAsEnabled = False
        Me.btnKoniec.Size = New System.Drawing.Size(186, 22)
        Me.btnKoniec.StyleController = Me.BLayoutControl1
        Me.btnKoniec.TabIndex = 4
        Me.btnKoniec.Text = "Koniec"
        '
        'btnImportWinPU
        '
        Me.btnImportWinPU.EnterIndex = 0
        Me.btnImportWinPU.EnterMoveNextControl = False
        Me.btnImportWinPU.EnterStop = False
        Me.btnImportWinPU.Location = New System.Drawing.Point(309, 12)
        Me.btnImportWinPU.Name = "btnImportWinPU"
        Me.btnImportWinPU.PaintDisabledAsEnabled = False
        Me.btnImportWinPU.Size = New System.Drawing.Size(246, 22)
        Me.btnImportWinPU.StyleController = Me.BLayoutControl1
        Me.btnImportWinPU.TabIndex = 6
        Me.btnImportWinPU.Text = "Import z WinPU"
        '
        'btnImportWinJU
        '
        Me.btnImportWinJU.EnterIndex = 0
        Me.btnImportWinJU.EnterMoveNextControl = False
        Me.btnImportWinJU.EnterStop = False
        Me.btnImportWinJU.Location = New System.Drawing.Point(569, 12)
        Me.btnImportWinJU.Name = "btnImportWinJU"
        Me.btnImportWinJU.PaintDisabledAsEnabled = False
        Me.btnImportWinJU.Size = New System.Drawing.Size(219, 22)
        Me.btnImportWinJU.StyleController = Me.BLayoutControl1
        Me.btnImportWinJU.TabIndex = 6
        Me.btnImportWinJU.Text = "Import z WinJU"
        '
        'btnKontrolaLicencii
        '
        Me.btnKontrolaLicencii.EnterIndex = 0
        Me.btnKontrolaLicencii.EnterMoveNextControl = False
        Me.btnKontrolaLicencii.EnterStop = False
        Me.btnKontrolaLicencii.Location = New System.Drawing.Point(24, 110)
        Me.btnKontrolaLicencii.Name = "btnKontrolaLicencii"
        Me.btnKontrolaLicencii.PaintDisabledAsEnabled = False
        Me.btnKontrolaLicencii.Size = New System.Drawing.Size(752, 22)
        Me.btnKontrolaLicencii.StyleController = Me.BLayoutControl1
        Me.btnKontrolaLicencii.TabIndex = 6
        Me.btnKontrolaLicencii.Text = "Kontrola nastavenia licencií"
        '
        'btnKontrolaVlastnejOrganizacie
        '
        Me.btnKontrolaVlastnejOrganizacie.EnterIndex = 0
        Me.btnKontrolaVlastnejOrganizacie.EnterMoveNextControl = False
        Me.btnKontrolaVlastnejOrganizacie.EnterStop = False
        Me.btnKontrolaVlastnejOrganizacie.Location = New System.Drawing.Point(24, 110)
        Me.btnKontrolaVlastnejOrganizacie.Name = "btnKontrolaVlastnejOrganizacie"
        Me.btnKontrolaVlastnejOrganizacie.PaintDisabledAsEnabled = False
        Me.btnKontrolaVlastnejOrganizacie.Size = New System.Drawing.Size(752, 22)
        Me.btnKontrolaVlastnejOrganizacie.StyleController = Me.BLayoutControl1
        Me.btnKontrolaVlastnejOrganizacie.TabIndex = 6
        Me.btnKontrolaVlastnejOrganizacie.Text = "Kontrola vlastnej organizácie v parametroch"
        '
        'btnKontrolaVlastnehoBU
        '
        Me.btnKontrolaVlastnehoBU.EnterIndex = 0
        Me.btnKontrolaVlastnehoBU.EnterMoveNextControl = False
        Me.btnKontrolaVlastnehoBU.EnterStop = False
        Me.btnKontrolaVlastnehoBU.Location = New System.Drawing.Point(24, 162)
        Me.btnKontrolaVlastnehoBU.Name = "btnKontrolaVlastnehoBU"
        Me.btnKontrolaVlastnehoBU.PaintDisabledAsEnabled = False
        Me.btnKontrolaVlastnehoBU.Size = New System.Drawing.Size(752, 22)
        Me.btnKontrolaVlastnehoBU.StyleController = Me.BLayoutControl1
        Me.btnKontrolaVlastnehoBU.TabIndex = 6
        Me.btnKontrolaVlastnehoBU.Text = "Kontrola hlavného bankového účtu na vlastnej organizácii"
        '
        'btnImportWinOASIS1
        '
        Me.btnImportWinOASIS1.EnterIndex = 0
        Me.btnImportWinOASIS1.EnterMoveNextControl = False
        Me.btnImportWinOASIS1.EnterStop = False
        Me.btnImportWinOASIS1.Location = New System.Drawing.Point(12, 12)
        Me.btnImportWinOASIS1.Name = "btnImportWinOASIS1"
        Me.btnImportWinOASIS1.PaintDisabledAsEnabled = False
        Me.btnImportWinOASIS1.Size = New System.Drawing.Size(283, 22)
        Me.btnImportWinOASIS1.StyleController = Me.BLayoutControl1
        Me.btnImportWinOASIS1.TabIndex = 6
        Me.btnImportWinOASIS1.Text = "Import z WinOASIS"
        '
        'btnPrepoctyPU
        '
        Me.btnPrepoctyPU.EnterIndex = 0
        Me.btnPrepoctyPU.EnterMoveNextControl = False
        Me.btnPrepoctyPU.EnterStop = False
        Me.btnPrepoctyPU.Location = New System.Drawing.Point(309, 38)
        Me.btnPrepoctyPU.Name = "btnPrepoctyPU"
        Me.btnPrepoctyPU.PaintDisabledAsEnabled = False
        Me.btnPrepoctyPU.Size = New System.Drawing.Size(246, 22)
        Me.btnPrepoctyPU.StyleController = Me.BLayoutControl1
        Me.btnPrepoctyPU.TabIndex = 6
        Me.btnPrepoctyPU.Text = "Spustenie prepočtov po importe"
        '
        'btnPrepoctyJU
        '
        Me.btnPrepoctyJU.EnterIndex = 0
        Me.btnPrepoctyJU.EnterMoveNextControl = False
        Me.btnPrepoctyJU.EnterStop = False
        Me.btnPrepoctyJU.Location = New System.Drawing.Point(569, 38)
        Me.btnPrepoctyJU.Name = "btnPrepoctyJU"
        Me.btnPrepoctyJU.PaintDisabledAsEnabled = False
        Me.btnPrepoctyJU.Size = New System.Drawing.Size(219, 22)
        Me.btnPrepoctyJU.StyleController = Me.BLayoutControl1
        Me.btnPrepoctyJU.TabIndex = 6
        Me.btnPrepoctyJU.Text = "Spustenie prepočtov po importe"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.laybtnImportWinOASIS, Me.laybtnImportWinPU, Me.laybtnImportWinJU, Me.laybtnPrepoctyOASIS, Me.laybtnPrepoctyPU, Me.laybtnPrepoctyJU, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.BTabbedGroup1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(800, 450)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.btnKoniec
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(590, 404)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(190, 26)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(189, 404)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(401, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditViacNezobrazovat
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 404)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(189, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'laybtnPrepoctyOASIS
        '
        Me.laybtnPrepoctyOASIS.Control = Me.btnPrepoctyOASIS
        Me.laybtnPrepoctyOASIS.Location = New System.Drawing.Point(0, 26)
        Me.laybtnPrepoctyOASIS.Name = "laybtnPrepoctyOASIS"
        Me.laybtnPrepoctyOASIS.Size = New System.Drawing.Size(287, 26)
        Me.laybtnPrepoctyOASIS.TextSize = New System.Drawing.Size(0, 0)
        Me.laybtnPrepoctyOASIS.TextVisible = False
        '
        'laybtnImportWinOASIS
        '
        Me.laybtnImportWinOASIS.Control = Me.btnImportWinOASIS1
        Me.laybtnImportWinOASIS.CustomizationFormText = "laybtnImportWinOASIS"
        Me.laybtnImportWinOASIS.Location = New System.Drawing.Point(0, 0)
        Me.laybtnImportWinOASIS.Name = "laybtnImportWinOASIS"
        Me.laybtnImportWinOASIS.Size = New System.Drawing.Size(287, 26)
        Me.laybtnImportWinOASIS.Text = "laybtnImportWinOASIS"
        Me.laybtnImportWinOASIS.TextSize = New System.Drawing.Size(0, 0)
        Me.laybtnImportWinOASIS.TextVisible = False
        '
        'laybtnImportWinJU
        '
        Me.laybtnImportWinJU.Control = Me.btnImportWinJU
        Me.laybtnImportWinJU.CustomizationFormText = "BLayoutControlItem3"
        Me.laybtnImportWinJU.Location = New System.Drawing.Point(557, 0)
        Me.laybtnImportWinJU.Name = "laybtnImportWinJU"
        Me.laybtnImportWinJU.Size = New System.Drawing.Size(223, 26)
        Me.laybtnImportWinJU.Text = "BLayoutControlItem3"
        Me.laybtnImportWinJU.TextSize = New System.Drawing.Size(0, 0)
        Me.laybtnImportWinJU.TextVisible = False
        '
        'laybtnImportWinPU
        '
        Me.laybtnImportWinPU.Control = Me.btnImportWinPU
        Me.laybtnImportWinPU.CustomizationFormText = "BLayoutControlItem3"
        Me.laybtnImportWinPU.Location = New System.Drawing.Point(297, 0)
        Me.laybtnImportWinPU.Name = "laybtnImportWinPU"
        Me.laybtnImportWinPU.Size = New System.Drawing.Size(250, 26)
        Me.laybtnImportWinPU.Text = "BLayoutControlItem3"
        Me.laybtnImportWinPU.TextSize = New System.Drawing.Size(0, 0)
        Me.laybtnImportWinPU.TextVisible = False
        '
        'laybtnKontrolaVlOrgBU
        '
        Me.laybtnKontrolaVlOrgBU.Control = Me.btnKontrolaVlastnehoBU
        Me.laybtnKontrolaVlOrgBU.CustomizationFormText = "BLayoutControlItem3"
        Me.laybtnKontrolaVlOrgBU.Location = New System.Drawing.Point(0, 52)
        Me.laybtnKontrolaVlOrgBU.Name = "laybtnKontrolaVlOrgBU"
        Me.laybtnKontrolaVlOrgBU.Size = New System.Drawing.Size(756, 26)
        Me.laybtnKontrolaVlOrgBU.Text = "BLayoutControlItem3"
        Me.laybtnKontrolaVlOrgBU.TextSize = New System.Drawing.Size(0, 0)
        Me.laybtnKontrolaVlOrgBU.TextVisible = False
        '
        'laybtnImportWinJU1
        '
        Me.laybtnImportWinJU1.Control = Me.btnKontrolaLicencii
        Me.laybtnImportWinJU1.CustomizationFormText = "BLayoutControlItem3"
        Me.laybtnImportWinJU1.Location = New System.Drawing.Point(0, 0)
        Me.laybtnImportWinJU1.Name = "laybtnImportWinJU1"
        Me.laybtnImportWinJU1.Size = New System.Drawing.Size(756, 26)
        Me.laybtnImportWinJU1.Text = "BLayoutControlItem3"
        Me.laybtnImportWinJU1.TextSize = New System.Drawing.Size(0, 0)
        Me.laybtnImportWinJU1.TextVisible = False
        '
        'laybtnPrepoctyPU
        '
        Me.laybtnPrepoctyPU.Control = Me.btnPrepoctyPU
        Me.laybtnPrepoctyPU.CustomizationFormText = "laybtnImportWinOASIS"
        Me.laybtnPrepoctyPU.Location = New System.Drawing.Point(297, 26)
        Me.laybtnPrepoctyPU.Name = "laybtnPrepoctyPU"
        Me.laybtnPrepoctyPU.Size = New System.Drawing.Size(250, 26)
        Me.laybtnPrepoctyPU.Text = "laybtnImportWinOASIS"
        Me.laybtnPrepoctyPU.TextSize = New System.Drawing.Size(0, 0)
        Me.laybtnPrepoctyPU.TextVisible = False
        '
        'laybtnPrepoctyJU
        '
        Me.laybtnPrepoctyJU.Control = Me.btnPrepoctyJU
        Me.laybtnPrepoctyJU.CustomizationFormText = "laybtnImportWinOASIS"
        Me.laybtnPrepoctyJU.Location = New System.Drawing.Point(557, 26)
        Me.laybtnPrepoctyJU.Name = "laybtnPrepoctyJU"
        Me.laybtnPrepoctyJU.Size = New System.Drawing.Size(223, 26)
        Me.laybtnPrepoctyJU.Text = "laybtnImportWinOASIS"
        Me.laybtnPrepoctyJU.TextSize = New System.Drawing.Size(0, 0)
        Me.laybtnPrepoctyJU.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(287, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 52)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'laybtnKontrolaVlOrg
        '
        Me.laybtnKontrolaVlOrg.Control = Me.btnKontrolaVlastnejOrganizacie
        Me.laybtnKontrolaVlOrg.CustomizationFormText = "BLayoutControlItem3"
        Me.laybtnKontrolaVlOrg.Location = New System.Drawing.Point(0, 0)
        Me.laybtnKontrolaVlOrg.Name = "laybtnKontrolaVlOrg"
        Me.laybtnKontrolaVlOrg.Size = New System.Drawing.Size(756, 26)
        Me.laybtnKontrolaVlOrg.Text = "BLayoutControlItem3"
        Me.laybtnKontrolaVlOrg.TextSize = New System.Drawing.Size(0, 0)
        Me.laybtnKontrolaVlOrg.TextVisible = False
        '
        'btnOtvorennieVlOrg
        '
        Me.btnOtvorennieVlOrg.EnterIndex = 0
        Me.btnOtvorennieVlOrg.EnterMoveNextControl = False
        Me.btnOtvorennieVlOrg.EnterStop = False
        Me.btnOtvorennieVlOrg.Location = New System.Drawing.Point(24, 136)
        Me.btnOtvorennieVlOrg.Name = "btnOtvorennieVlOrg"
        Me.btnOtvorennieVlOrg.PaintDisabledAsEnabled = False
        Me.btnOtvorennieVlOrg.Size = New System.Drawing.Size(752, 22)
        Me.btnOtvorennieVlOrg.StyleController = Me.BLayoutControl1
        Me.btnOtvorennieVlOrg.TabIndex = 6
        Me.btnOtvorennieVlOrg.Text = "Zobraziť vlastnú organizáciu"
        '
        'laybtnImportWinJU4
        '
        Me.laybtnImportWinJU4.Control = Me.btnOtvorennieVlOrg
        Me.laybtnImportWinJU4.CustomizationFormText = "BLayoutControlItem3"
        Me.laybtnImportWinJU4.Location = New System.Drawing.Point(0, 26)
        Me.laybtnImportWinJU4.Name = "laybtnImportWinJU4"
        Me.laybtnImportWinJU4.Size = New System.Drawing.Size(756, 26)
        Me.laybtnImportWinJU4.Text = "BLayoutControlItem3"
        Me.laybtnImportWinJU4.TextSize = New System.Drawing.Size(0, 0)
        Me.laybtnImportWinJU4.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(547, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 52)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 52)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(780, 11)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 63)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup1
        Me.BTabbedGroup1.Size = New System.Drawing.Size(780, 341)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1, Me.BLayoutControlGroup2})
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.laybtnImportWinJU1})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(756, 294)
        Me.BLayoutControlGroup1.Text = "Licencie"
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 26)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(756, 268)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.laybtnKontrolaVlOrg, Me.EmptySpaceItem6, Me.laybtnImportWinJU4, Me.laybtnKontrolaVlOrgBU})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(756, 294)
        Me.BLayoutControlGroup2.Text = "Vlastná organizácia"
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 78)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(756, 216)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'SprievodcaImportVFP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.LayNewPouzit = False
        Me.Name = "SprievodcaImportVFP"
        Me.Text = "Sprievodca importom údajov z VFP"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditViacNezobrazovat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laybtnPrepoctyOASIS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laybtnImportWinOASIS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laybtnImportWinJU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laybtnImportWinPU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laybtnKontrolaVlOrgBU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laybtnImportWinJU1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laybtnPrepoctyPU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laybtnPrepoctyJU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laybtnKontrolaVlOrg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laybtnImportWinJU4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents btnKoniec As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditViacNezobrazovat As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents btnPrepoctyOASIS As Fw.Win.bSimpleButton
    Friend WithEvents laybtnPrepoctyOASIS As Fw.Win.bLayoutControlItem
    Friend WithEvents btnImportWinPU As Fw.Win.bSimpleButton
    Friend WithEvents laybtnImportWinPU As Fw.Win.bLayoutControlItem
    Friend WithEvents btnImportWinJU As Fw.Win.bSimpleButton
    Friend WithEvents laybtnImportWinJU As Fw.Win.bLayoutControlItem
    Friend WithEvents btnKontrolaLicencii As Fw.Win.bSimpleButton
    Friend WithEvents laybtnImportWinJU1 As Fw.Win.bLayoutControlItem
    Friend WithEvents btnKontrolaVlastnejOrganizacie As Fw.Win.bSimpleButton
    Friend WithEvents laybtnKontrolaVlOrg As Fw.Win.bLayoutControlItem
    Friend WithEvents btnKontrolaVlastnehoBU As Fw.Win.bSimpleButton
    Friend WithEvents laybtnKontrolaVlOrgBU As Fw.Win.bLayoutControlItem
    Friend WithEvents btnImportWinOASIS1 As Fw.Win.bSimpleButton
    Friend WithEvents laybtnImportWinOASIS As Fw.Win.bLayoutControlItem
    Friend WithEvents btnPrepoctyPU As Fw.Win.bSimpleButton
    Friend WithEvents laybtnPrepoctyPU As Fw.Win.bLayoutControlItem
    Friend WithEvents btnPrepoctyJU As Fw.Win.bSimpleButton
    Friend WithEvents laybtnPrepoctyJU As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnOtvorennieVlOrg As Fw.Win.bSimpleButton
    Friend WithEvents laybtnImportWinJU4 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTabbedGroup1 As Fw.Win.bTabbedGroup
    Friend WithEvents BLayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
