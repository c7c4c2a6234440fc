Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ViewDVZ
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ViewDVZ))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.Button1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEdit2 = New ObneDor.Fw.Win.bTextEdit()
        Me.DVZ = New ObneDor.Fw.Win.bTextEdit()
        Me.AktualnyRok = New ObneDor.Fw.Win.bLabel()
        Me.MinulyRok = New ObneDor.Fw.Win.bLabel()
        Me.BLabel9 = New ObneDor.Fw.Win.bLabel()
        Me.PravdepodobnyDVZ = New ObneDor.Fw.Win.bLabel()
        Me.BLabel6 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel5 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel4 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel3 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel2 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.ZaciatokRozhodnehoObdobia = New ObneDor.Fw.Win.bTextEdit()
        Me.KalendarneDniPreDVZ2 = New ObneDor.Fw.Win.bTextEdit()
        Me.KalendarneDniPreDVZ1 = New ObneDor.Fw.Win.bTextEdit()
        Me.VymeriavaciZaklad2 = New ObneDor.Fw.Win.bTextEdit()
        Me.VymeriavaciZaklad1 = New ObneDor.Fw.Win.bTextEdit()
        Me.VyluceneKalendarneDni1 = New ObneDor.Fw.Win.bTextEdit()
        Me.VyluceneKalendarneDni2 = New ObneDor.Fw.Win.bTextEdit()
        Me.KalendarneDniCelkom2 = New ObneDor.Fw.Win.bTextEdit()
        Me.KalendarneDniCelkom1 = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem36 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem37 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem38 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem39 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem41 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem44 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem46 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem13 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DVZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZaciatokRozhodnehoObdobia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KalendarneDniPreDVZ2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KalendarneDniPreDVZ1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VymeriavaciZaklad2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VymeriavaciZaklad1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VyluceneKalendarneDni1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VyluceneKalendarneDni2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KalendarneDniCelkom2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KalendarneDniCelkom1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.Button1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit2)
        Me.BLayoutControl1.Controls.Add(Me.DVZ)
        Me.BLayoutControl1.Controls.Add(Me.AktualnyRok)
        Me.BLayoutControl1.Controls.Add(Me.MinulyRok)
        Me.BLayoutControl1.Controls.Add(Me.BLabel9)
        Me.BLayoutControl1.Controls.Add(Me.PravdepodobnyDVZ)
        Me.BLayoutControl1.Controls.Add(Me.BLabel6)
        Me.BLayoutControl1.Controls.Add(Me.BLabel5)
        Me.BLayoutControl1.Controls.Add(Me.BLabel4)
        Me.BLayoutControl1.Controls.Add(Me.BLabel3)
        Me.BLayoutControl1.Controls.Add(Me.BLabel2)
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.ZaciatokRozhodnehoObdobia)
        Me.BLayoutControl1.Controls.Add(Me.KalendarneDniPreDVZ2)
        Me.BLayoutControl1.Controls.Add(Me.KalendarneDniPreDVZ1)
        Me.BLayoutControl1.Controls.Add(Me.VymeriavaciZaklad2)
        Me.BLayoutControl1.Controls.Add(Me.VymeriavaciZaklad1)
        Me.BLayoutControl1.Controls.Add(Me.VyluceneKalendarneDni1)
        Me.BLayoutControl1.Controls.Add(Me.VyluceneKalendarneDni2)
        Me.BLayoutControl1.Controls.Add(Me.KalendarneDniCelkom2)
        Me.BLayoutControl1.Controls.Add(Me.KalendarneDniCelkom1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1121, 238, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'Button1
        '
        Me.Button1.EnterIndex = 0
        Me.Button1.EnterMoveNextControl = False
        Me.Button1.EnterStop = False
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.PaintDisabledAsEnabled = False
        Me.Button1.StyleController = Me.BLayoutControl1
        '
        'BTextEdit2
        '
        Me.BTextEdit2.EnterIndex = 0
        Me.BTextEdit2.EnterMoveNextControl = True
        Me.BTextEdit2.EnterStop = False
        Me.BTextEdit2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit2, "BTextEdit2")
        Me.BTextEdit2.Name = "BTextEdit2"
        Me.BTextEdit2.NoUpAndDown = True
        Me.BTextEdit2.Properties.Appearance.BackColor = CType(resources.GetObject("BTextEdit2.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.BTextEdit2.Properties.Appearance.Options.UseBackColor = True
        Me.BTextEdit2.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEdit2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEdit2.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit2.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEdit2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit2.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEdit2.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEdit2.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEdit2.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEdit2.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEdit2.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.BTextEdit2.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEdit2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEdit2.ReadOnlyKeepNormalColors = True
        Me.BTextEdit2.StyleController = Me.BLayoutControl1
        '
        'DVZ
        '
        Me.DVZ.EnterIndex = 0
        Me.DVZ.EnterMoveNextControl = True
        Me.DVZ.EnterStop = False
        Me.DVZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.DVZ, "DVZ")
        Me.DVZ.Name = "DVZ"
        Me.DVZ.NoUpAndDown = True
        Me.DVZ.Properties.Appearance.BackColor = CType(resources.GetObject("DVZ.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.DVZ.Properties.Appearance.Options.UseBackColor = True
        Me.DVZ.Properties.Appearance.Options.UseTextOptions = True
        Me.DVZ.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DVZ.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("DVZ.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.DVZ.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.DVZ.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.DVZ.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DVZ.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.DVZ.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DVZ.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.DVZ.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DVZ.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.DVZ.Properties.DisplayFormat.FormatString = "n4"
        Me.DVZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DVZ.Properties.ReadOnly = True
        Me.DVZ.ReadOnlyKeepNormalColors = True
        Me.DVZ.StyleController = Me.BLayoutControl1
        '
        'AktualnyRok
        '
        resources.ApplyResources(Me.AktualnyRok, "AktualnyRok")
        Me.AktualnyRok.Name = "AktualnyRok"
        '
        'MinulyRok
        '
        resources.ApplyResources(Me.MinulyRok, "MinulyRok")
        Me.MinulyRok.Name = "MinulyRok"
        '
        'BLabel9
        '
        resources.ApplyResources(Me.BLabel9, "BLabel9")
        Me.BLabel9.Name = "BLabel9"
        '
        'PravdepodobnyDVZ
        '
        resources.ApplyResources(Me.PravdepodobnyDVZ, "PravdepodobnyDVZ")
        Me.PravdepodobnyDVZ.Name = "PravdepodobnyDVZ"
        '
        'BLabel6
        '
        resources.ApplyResources(Me.BLabel6, "BLabel6")
        Me.BLabel6.Name = "BLabel6"
        '
        'BLabel5
        '
        resources.ApplyResources(Me.BLabel5, "BLabel5")
        Me.BLabel5.Name = "BLabel5"
        '
        'BLabel4
        '
        resources.ApplyResources(Me.BLabel4, "BLabel4")
        Me.BLabel4.Name = "BLabel4"
        '
        'BLabel3
        '
        resources.ApplyResources(Me.BLabel3, "BLabel3")
        Me.BLabel3.Name = "BLabel3"
        '
        'BLabel2
        '
        resources.ApplyResources(Me.BLabel2, "BLabel2")
        Me.BLabel2.Name = "BLabel2"
        '
        'BLabel1
        '
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        '
        'ZaciatokRozhodnehoObdobia
        '
        Me.ZaciatokRozhodnehoObdobia.EnterIndex = 0
        Me.ZaciatokRozhodnehoObdobia.EnterMoveNextControl = True
        Me.ZaciatokRozhodnehoObdobia.EnterStop = False
        Me.ZaciatokRozhodnehoObdobia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.ZaciatokRozhodnehoObdobia, "ZaciatokRozhodnehoObdobia")
        Me.ZaciatokRozhodnehoObdobia.Name = "ZaciatokRozhodnehoObdobia"
        Me.ZaciatokRozhodnehoObdobia.NoUpAndDown = True
        Me.ZaciatokRozhodnehoObdobia.Properties.Appearance.BackColor = CType(resources.GetObject("ZaciatokRozhodnehoObdobia.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.ZaciatokRozhodnehoObdobia.Properties.Appearance.Options.UseBackColor = True
        Me.ZaciatokRozhodnehoObdobia.Properties.Appearance.Options.UseTextOptions = True
        Me.ZaciatokRozhodnehoObdobia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ZaciatokRozhodnehoObdobia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("ZaciatokRozhodnehoObdobia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.ZaciatokRozhodnehoObdobia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.ZaciatokRozhodnehoObdobia.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.ZaciatokRozhodnehoObdobia.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ZaciatokRozhodnehoObdobia.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.ZaciatokRozhodnehoObdobia.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ZaciatokRozhodnehoObdobia.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.ZaciatokRozhodnehoObdobia.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ZaciatokRozhodnehoObdobia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.ZaciatokRozhodnehoObdobia.Properties.DisplayFormat.FormatString = "d"
        Me.ZaciatokRozhodnehoObdobia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ZaciatokRozhodnehoObdobia.Properties.ReadOnly = True
        Me.ZaciatokRozhodnehoObdobia.ReadOnlyKeepNormalColors = True
        Me.ZaciatokRozhodnehoObdobia.StyleController = Me.BLayoutControl1
        '
        'KalendarneDniPreDVZ2
        '
        Me.KalendarneDniPreDVZ2.EnterIndex = 0
        Me.KalendarneDniPreDVZ2.EnterMoveNextControl = True
        Me.KalendarneDniPreDVZ2.EnterStop = False
        Me.KalendarneDniPreDVZ2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.KalendarneDniPreDVZ2, "KalendarneDniPreDVZ2")
        Me.KalendarneDniPreDVZ2.Name = "KalendarneDniPreDVZ2"
        Me.KalendarneDniPreDVZ2.NoUpAndDown = True
        Me.KalendarneDniPreDVZ2.Properties.Appearance.BackColor = CType(resources.GetObject("KalendarneDniPreDVZ2.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.KalendarneDniPreDVZ2.Properties.Appearance.Options.UseBackColor = True
        Me.KalendarneDniPreDVZ2.Properties.Appearance.Options.UseTextOptions = True
        Me.KalendarneDniPreDVZ2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.KalendarneDniPreDVZ2.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("KalendarneDniPreDVZ2.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.KalendarneDniPreDVZ2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.KalendarneDniPreDVZ2.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.KalendarneDniPreDVZ2.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.KalendarneDniPreDVZ2.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.KalendarneDniPreDVZ2.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.KalendarneDniPreDVZ2.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.KalendarneDniPreDVZ2.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.KalendarneDniPreDVZ2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.KalendarneDniPreDVZ2.Properties.DisplayFormat.FormatString = "n2"
        Me.KalendarneDniPreDVZ2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.KalendarneDniPreDVZ2.Properties.ReadOnly = True
        Me.KalendarneDniPreDVZ2.ReadOnlyKeepNormalColors = True
        Me.KalendarneDniPreDVZ2.StyleController = Me.BLayoutControl1
        '
        'KalendarneDniPreDVZ1
        '
        Me.KalendarneDniPreDVZ1.EnterIndex = 0
        Me.KalendarneDniPreDVZ1.EnterMoveNextControl = True
        Me.KalendarneDniPreDVZ1.EnterStop = False
        Me.KalendarneDniPreDVZ1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.KalendarneDniPreDVZ1, "KalendarneDniPreDVZ1")
        Me.KalendarneDniPreDVZ1.Name = "KalendarneDniPreDVZ1"
        Me.KalendarneDniPreDVZ1.NoUpAndDown = True
        Me.KalendarneDniPreDVZ1.Properties.Appearance.BackColor = CType(resources.GetObject("KalendarneDniPreDVZ1.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.KalendarneDniPreDVZ1.Properties.Appearance.Options.UseBackColor = True
        Me.KalendarneDniPreDVZ1.Properties.Appearance.Options.UseTextOptions = True
        Me.KalendarneDniPreDVZ1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.KalendarneDniPreDVZ1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("KalendarneDniPreDVZ1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.KalendarneDniPreDVZ1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.KalendarneDniPreDVZ1.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.KalendarneDniPreDVZ1.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.KalendarneDniPreDVZ1.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.KalendarneDniPreDVZ1.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.KalendarneDniPreDVZ1.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.KalendarneDniPreDVZ1.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.KalendarneDniPreDVZ1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.KalendarneDniPreDVZ1.Properties.DisplayFormat.FormatString = "n2"
        Me.KalendarneDniPreDVZ1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.KalendarneDniPreDVZ1.Properties.ReadOnly = True
        Me.KalendarneDniPreDVZ1.ReadOnlyKeepNormalColors = True
        Me.KalendarneDniPreDVZ1.StyleController = Me.BLayoutControl1
        '
        'VymeriavaciZaklad2
        '
        Me.VymeriavaciZaklad2.EnterIndex = 0
        Me.VymeriavaciZaklad2.EnterMoveNextControl = True
        Me.VymeriavaciZaklad2.EnterStop = False
        Me.VymeriavaciZaklad2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.VymeriavaciZaklad2, "VymeriavaciZaklad2")
        Me.VymeriavaciZaklad2.Name = "VymeriavaciZaklad2"
        Me.VymeriavaciZaklad2.NoUpAndDown = True
        Me.VymeriavaciZaklad2.Properties.Appearance.BackColor = CType(resources.GetObject("VymeriavaciZaklad2.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.VymeriavaciZaklad2.Properties.Appearance.Options.UseBackColor = True
        Me.VymeriavaciZaklad2.Properties.Appearance.Options.UseTextOptions = True
        Me.VymeriavaciZaklad2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.VymeriavaciZaklad2.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("VymeriavaciZaklad2.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.VymeriavaciZaklad2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.VymeriavaciZaklad2.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.VymeriavaciZaklad2.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.VymeriavaciZaklad2.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.VymeriavaciZaklad2.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.VymeriavaciZaklad2.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.VymeriavaciZaklad2.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.VymeriavaciZaklad2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.VymeriavaciZaklad2.Properties.DisplayFormat.FormatString = "n2"
        Me.VymeriavaciZaklad2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.VymeriavaciZaklad2.ReadOnlyKeepNormalColors = True
        Me.VymeriavaciZaklad2.StyleController = Me.BLayoutControl1
        '
        'VymeriavaciZaklad1
        '
        Me.VymeriavaciZaklad1.EnterIndex = 0
        Me.VymeriavaciZaklad1.EnterMoveNextControl = True
        Me.VymeriavaciZaklad1.EnterStop = False
        Me.VymeriavaciZaklad1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.VymeriavaciZaklad1, "VymeriavaciZaklad1")
        Me.VymeriavaciZaklad1.Name = "VymeriavaciZaklad1"
        Me.VymeriavaciZaklad1.NoUpAndDown = True
        Me.VymeriavaciZaklad1.Properties.Appearance.BackColor = CType(resources.GetObject("VymeriavaciZaklad1.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.VymeriavaciZaklad1.Properties.Appearance.Options.UseBackColor = True
        Me.VymeriavaciZaklad1.Properties.Appearance.Options.UseTextOptions = True
        Me.VymeriavaciZaklad1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.VymeriavaciZaklad1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("VymeriavaciZaklad1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.VymeriavaciZaklad1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.VymeriavaciZaklad1.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.VymeriavaciZaklad1.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.VymeriavaciZaklad1.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.VymeriavaciZaklad1.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.VymeriavaciZaklad1.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.VymeriavaciZaklad1.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.VymeriavaciZaklad1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.VymeriavaciZaklad1.Properties.DisplayFormat.FormatString = "n2"
        Me.VymeriavaciZaklad1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.VymeriavaciZaklad1.Properties.ReadOnly = True
        Me.VymeriavaciZaklad1.ReadOnlyKeepNormalColors = True
        Me.VymeriavaciZaklad1.StyleController = Me.BLayoutControl1
        '
        'VyluceneKalendarneDni1
        '
        Me.VyluceneKalendarneDni1.EnterIndex = 0
        Me.VyluceneKalendarneDni1.EnterMoveNextControl = True
        Me.VyluceneKalendarneDni1.EnterStop = False
        Me.VyluceneKalendarneDni1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.VyluceneKalendarneDni1, "VyluceneKalendarneDni1")
        Me.VyluceneKalendarneDni1.Name = "VyluceneKalendarneDni1"
        Me.VyluceneKalendarneDni1.NoUpAndDown = True
        Me.VyluceneKalendarneDni1.Properties.Appearance.BackColor = CType(resources.GetObject("VyluceneKalendarneDni1.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.VyluceneKalendarneDni1.Properties.Appearance.Options.UseBackColor = True
        Me.VyluceneKalendarneDni1.Properties.Appearance.Options.UseTextOptions = True
        Me.VyluceneKalendarneDni1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.VyluceneKalendarneDni1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("VyluceneKalendarneDni1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.VyluceneKalendarneDni1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.VyluceneKalendarneDni1.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.VyluceneKalendarneDni1.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.VyluceneKalendarneDni1.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.VyluceneKalendarneDni1.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.VyluceneKalendarneDni1.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.VyluceneKalendarneDni1.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.VyluceneKalendarneDni1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.VyluceneKalendarneDni1.Properties.DisplayFormat.FormatString = "n2"
        Me.VyluceneKalendarneDni1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.VyluceneKalendarneDni1.Properties.ReadOnly = True
        Me.VyluceneKalendarneDni1.ReadOnlyKeepNormalColors = True
        Me.VyluceneKalendarneDni1.StyleController = Me.BLayoutControl1
        '
        'VyluceneKalendarneDni2
        '
        Me.VyluceneKalendarneDni2.EnterIndex = 0
        Me.VyluceneKalendarneDni2.EnterMoveNextControl = True
        Me.VyluceneKalendarneDni2.EnterStop = False
        Me.VyluceneKalendarneDni2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.VyluceneKalendarneDni2, "VyluceneKalendarneDni2")
        Me.VyluceneKalendarneDni2.Name = "VyluceneKalendarneDni2"
        Me.VyluceneKalendarneDni2.NoUpAndDown = True
        Me.VyluceneKalendarneDni2.Properties.Appearance.BackColor = CType(resources.GetObject("VyluceneKalendarneDni2.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.VyluceneKalendarneDni2.Properties.Appearance.Options.UseBackColor = True
        Me.VyluceneKalendarneDni2.Properties.Appearance.Options.UseTextOptions = True
        Me.VyluceneKalendarneDni2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.VyluceneKalendarneDni2.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("VyluceneKalendarneDni2.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.VyluceneKalendarneDni2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.VyluceneKalendarneDni2.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.VyluceneKalendarneDni2.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.VyluceneKalendarneDni2.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.VyluceneKalendarneDni2.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.VyluceneKalendarneDni2.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.VyluceneKalendarneDni2.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.VyluceneKalendarneDni2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.VyluceneKalendarneDni2.Properties.DisplayFormat.FormatString = "n2"
        Me.VyluceneKalendarneDni2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.VyluceneKalendarneDni2.ReadOnlyKeepNormalColors = True
        Me.VyluceneKalendarneDni2.StyleController = Me.BLayoutControl1
        '
        'KalendarneDniCelkom2
        '
        Me.KalendarneDniCelkom2.EnterIndex = 0
        Me.KalendarneDniCelkom2.EnterMoveNextControl = True
        Me.KalendarneDniCelkom2.EnterStop = False
        Me.KalendarneDniCelkom2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.KalendarneDniCelkom2, "KalendarneDniCelkom2")
        Me.KalendarneDniCelkom2.Name = "KalendarneDniCelkom2"
        Me.KalendarneDniCelkom2.NoUpAndDown = True
        Me.KalendarneDniCelkom2.Properties.Appearance.BackColor = CType(resources.GetObject("KalendarneDniCelkom2.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.KalendarneDniCelkom2.Properties.Appearance.Options.UseBackColor = True
        Me.KalendarneDniCelkom2.Properties.Appearance.Options.UseTextOptions = True
        Me.KalendarneDniCelkom2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.KalendarneDniCelkom2.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("KalendarneDniCelkom2.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.KalendarneDniCelkom2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.KalendarneDniCelkom2.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.KalendarneDniCelkom2.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.KalendarneDniCelkom2.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.KalendarneDniCelkom2.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.KalendarneDniCelkom2.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.KalendarneDniCelkom2.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.KalendarneDniCelkom2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.KalendarneDniCelkom2.Properties.DisplayFormat.FormatString = "n2"
        Me.KalendarneDniCelkom2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.KalendarneDniCelkom2.ReadOnlyKeepNormalColors = True
        Me.KalendarneDniCelkom2.StyleController = Me.BLayoutControl1
        '
        'KalendarneDniCelkom1
        '
        resources.ApplyResources(Me.KalendarneDniCelkom1, "KalendarneDniCelkom1")
        Me.KalendarneDniCelkom1.EnterIndex = 0
        Me.KalendarneDniCelkom1.EnterMoveNextControl = True
        Me.KalendarneDniCelkom1.EnterStop = False
        Me.KalendarneDniCelkom1.HodnotaAutomatickyPamatat = False
        Me.KalendarneDniCelkom1.Name = "KalendarneDniCelkom1"
        Me.KalendarneDniCelkom1.NoUpAndDown = True
        Me.KalendarneDniCelkom1.Properties.Appearance.BackColor = CType(resources.GetObject("KalendarneDniCelkom1.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.KalendarneDniCelkom1.Properties.Appearance.Options.UseBackColor = True
        Me.KalendarneDniCelkom1.Properties.Appearance.Options.UseTextOptions = True
        Me.KalendarneDniCelkom1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.KalendarneDniCelkom1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("KalendarneDniCelkom1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.KalendarneDniCelkom1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.KalendarneDniCelkom1.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.KalendarneDniCelkom1.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.KalendarneDniCelkom1.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.KalendarneDniCelkom1.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.KalendarneDniCelkom1.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.KalendarneDniCelkom1.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.KalendarneDniCelkom1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.KalendarneDniCelkom1.Properties.DisplayFormat.FormatString = "n2"
        Me.KalendarneDniCelkom1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.KalendarneDniCelkom1.Properties.ReadOnly = True
        Me.KalendarneDniCelkom1.ReadOnlyKeepNormalColors = True
        Me.KalendarneDniCelkom1.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem16, Me.LayoutControlItem15, Me.LayoutControlItem13, Me.LayoutControlItem12, Me.LayoutControlItem19, Me.LayoutControlItem33, Me.LayoutControlItem34, Me.LayoutControlItem35, Me.LayoutControlItem36, Me.LayoutControlItem37, Me.LayoutControlItem38, Me.LayoutControlItem39, Me.LayoutControlItem41, Me.LayoutControlItem44, Me.LayoutControlItem46, Me.EmptySpaceItem7, Me.EmptySpaceItem13, Me.EmptySpaceItem2, Me.EmptySpaceItem4, Me.EmptySpaceItem8, Me.EmptySpaceItem12, Me.EmptySpaceItem6, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem9, Me.LayoutControlItem8})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 347)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.KalendarneDniCelkom1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(272, 47)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(116, 32)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.KalendarneDniCelkom2
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(388, 47)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(122, 32)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.VyluceneKalendarneDni2
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(388, 79)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(122, 32)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.VyluceneKalendarneDni1
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(272, 79)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(116, 32)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.KalendarneDniPreDVZ2
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(388, 111)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(122, 32)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.KalendarneDniPreDVZ1
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(272, 111)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(116, 32)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.VymeriavaciZaklad2
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(388, 143)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(122, 32)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.VymeriavaciZaklad1
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(272, 143)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(116, 32)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.ZaciatokRozhodnehoObdobia
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(272, 175)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(116, 32)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BLabel1
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(11, 47)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(261, 32)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BLabel2
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(11, 79)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(261, 32)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BLabel3
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(11, 111)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(261, 32)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.BLabel4
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.Location = New System.Drawing.Point(11, 143)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(261, 32)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.BLabel5
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.Location = New System.Drawing.Point(11, 175)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(261, 32)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextVisible = False
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.BLabel6
        resources.ApplyResources(Me.LayoutControlItem38, "LayoutControlItem38")
        Me.LayoutControlItem38.Location = New System.Drawing.Point(11, 207)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(261, 32)
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem38.TextVisible = False
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.PravdepodobnyDVZ
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.Location = New System.Drawing.Point(11, 239)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(261, 32)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem39.TextVisible = False
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.BLabel9
        resources.ApplyResources(Me.LayoutControlItem41, "LayoutControlItem41")
        Me.LayoutControlItem41.Location = New System.Drawing.Point(11, 17)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(261, 30)
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem41.TextVisible = False
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.MinulyRok
        resources.ApplyResources(Me.LayoutControlItem44, "LayoutControlItem44")
        Me.LayoutControlItem44.Location = New System.Drawing.Point(388, 17)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(122, 30)
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem44.TextVisible = False
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.AktualnyRok
        resources.ApplyResources(Me.LayoutControlItem46, "LayoutControlItem46")
        Me.LayoutControlItem46.Location = New System.Drawing.Point(272, 17)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(116, 30)
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem46.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem7, "EmptySpaceItem7")
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(388, 207)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(122, 64)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem13, "EmptySpaceItem13")
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(11, 271)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(499, 33)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(11, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(499, 17)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(11, 336)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem8, "EmptySpaceItem8")
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(314, 304)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(196, 32)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem12, "EmptySpaceItem12")
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(11, 304)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(194, 32)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(388, 175)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(122, 32)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.DVZ
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(272, 207)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(116, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEdit2
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(272, 239)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(116, 32)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(510, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 336)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem9, "EmptySpaceItem9")
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 336)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(520, 11)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.Button1
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(205, 304)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(109, 32)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 350)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 350)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'ViewDVZ
        '
        Me.AcceptButton = Me.Button1
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Glow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ViewDVZ"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DVZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZaciatokRozhodnehoObdobia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KalendarneDniPreDVZ2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KalendarneDniPreDVZ1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VymeriavaciZaklad2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VymeriavaciZaklad1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VyluceneKalendarneDni1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VyluceneKalendarneDni2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KalendarneDniCelkom2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KalendarneDniCelkom1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents ZaciatokRozhodnehoObdobia As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents KalendarneDniPreDVZ2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents KalendarneDniPreDVZ1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents VymeriavaciZaklad2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents VymeriavaciZaklad1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents VyluceneKalendarneDni1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents VyluceneKalendarneDni2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents KalendarneDniCelkom2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents KalendarneDniCelkom1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents AktualnyRok As ObneDor.Fw.Win.bLabel
    Friend WithEvents MinulyRok As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel9 As ObneDor.Fw.Win.bLabel
    Friend WithEvents PravdepodobnyDVZ As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel6 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel5 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel4 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel3 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel2 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents LayoutControlItem33 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem34 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem35 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem36 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem37 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem38 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem39 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem41 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem44 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem46 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem13 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEdit2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents DVZ As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents Button1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
