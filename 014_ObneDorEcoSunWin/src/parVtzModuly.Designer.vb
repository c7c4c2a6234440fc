<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parVtzModuly
    Inherits _parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parVtzModuly))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.chkVtzModulyOsvedcenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkVtzModulyVykonyPrac = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkVtzModulyFakturacia = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkVtzModulyKalibraciaZariadenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.chkVtzModulyNedostatky = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkVtzModulyMerania = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkVtzModulyPrehliadky = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkVtzModulyPoruchy = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkVtzModulyRevizneSpravy = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkVtzModulySkolenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkVtzModulyVykazyPrac = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkVtzModulyNezaradeneZariadenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkVtzModulyNastenneHydranty = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkVtzModulyPoziarneUzavery = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkVtzModulyPoziarneNadrze = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkVtzModulyZdvihacieZariadenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkVtzModulyTlakoveZariadenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkVtzModulyPlynoveZariadenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkVtzModulyPHP = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkVtzModulyDraha = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkVtzModulyElektrickeZariadenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPoziarneNadrze = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNedostatky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.chkVtzModulyOsvedcenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVtzModulyVykonyPrac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVtzModulyFakturacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVtzModulyKalibraciaZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVtzModulyNedostatky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVtzModulyMerania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVtzModulyPrehliadky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVtzModulyPoruchy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVtzModulyRevizneSpravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVtzModulySkolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVtzModulyVykazyPrac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVtzModulyNezaradeneZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVtzModulyNastenneHydranty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVtzModulyPoziarneUzavery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVtzModulyPoziarneNadrze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVtzModulyZdvihacieZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVtzModulyTlakoveZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVtzModulyPlynoveZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVtzModulyPHP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVtzModulyDraha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVtzModulyElektrickeZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPoziarneNadrze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNedostatky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.chkVtzModulyOsvedcenia)
        Me.BLayoutControl1.Controls.Add(Me.chkVtzModulyVykonyPrac)
        Me.BLayoutControl1.Controls.Add(Me.chkVtzModulyFakturacia)
        Me.BLayoutControl1.Controls.Add(Me.chkVtzModulyKalibraciaZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.chkVtzModulyNedostatky)
        Me.BLayoutControl1.Controls.Add(Me.chkVtzModulyMerania)
        Me.BLayoutControl1.Controls.Add(Me.chkVtzModulyPrehliadky)
        Me.BLayoutControl1.Controls.Add(Me.chkVtzModulyPoruchy)
        Me.BLayoutControl1.Controls.Add(Me.chkVtzModulyRevizneSpravy)
        Me.BLayoutControl1.Controls.Add(Me.chkVtzModulySkolenia)
        Me.BLayoutControl1.Controls.Add(Me.chkVtzModulyVykazyPrac)
        Me.BLayoutControl1.Controls.Add(Me.chkVtzModulyNezaradeneZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.chkVtzModulyNastenneHydranty)
        Me.BLayoutControl1.Controls.Add(Me.chkVtzModulyPoziarneUzavery)
        Me.BLayoutControl1.Controls.Add(Me.chkVtzModulyPoziarneNadrze)
        Me.BLayoutControl1.Controls.Add(Me.chkVtzModulyZdvihacieZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.chkVtzModulyTlakoveZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.chkVtzModulyPlynoveZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.chkVtzModulyPHP)
        Me.BLayoutControl1.Controls.Add(Me.chkVtzModulyDraha)
        Me.BLayoutControl1.Controls.Add(Me.chkVtzModulyElektrickeZariadenia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'chkVtzModulyOsvedcenia
        '
        Me.chkVtzModulyOsvedcenia.EnterIndex = 0
        Me.chkVtzModulyOsvedcenia.EnterStop = False
        Me.chkVtzModulyOsvedcenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkVtzModulyOsvedcenia, "chkVtzModulyOsvedcenia")
        Me.chkVtzModulyOsvedcenia.Name = "chkVtzModulyOsvedcenia"
        Me.chkVtzModulyOsvedcenia.Properties.Caption = resources.GetString("chkVtzModulyOsvedcenia.Properties.Caption")
        Me.chkVtzModulyOsvedcenia.StyleController = Me.BLayoutControl1
        '
        'chkVtzModulyVykonyPrac
        '
        Me.chkVtzModulyVykonyPrac.EnterIndex = 0
        Me.chkVtzModulyVykonyPrac.EnterStop = False
        Me.chkVtzModulyVykonyPrac.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkVtzModulyVykonyPrac, "chkVtzModulyVykonyPrac")
        Me.chkVtzModulyVykonyPrac.Name = "chkVtzModulyVykonyPrac"
        Me.chkVtzModulyVykonyPrac.Properties.Caption = resources.GetString("chkVtzModulyVykonyPrac.Properties.Caption")
        Me.chkVtzModulyVykonyPrac.StyleController = Me.BLayoutControl1
        '
        'chkVtzModulyFakturacia
        '
        Me.chkVtzModulyFakturacia.EnterIndex = 0
        Me.chkVtzModulyFakturacia.EnterStop = False
        Me.chkVtzModulyFakturacia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkVtzModulyFakturacia, "chkVtzModulyFakturacia")
        Me.chkVtzModulyFakturacia.Name = "chkVtzModulyFakturacia"
        Me.chkVtzModulyFakturacia.Properties.Caption = resources.GetString("chkVtzModulyFakturacia.Properties.Caption")
        Me.chkVtzModulyFakturacia.StyleController = Me.BLayoutControl1
        '
        'chkVtzModulyKalibraciaZariadenia
        '
        Me.chkVtzModulyKalibraciaZariadenia.EnterIndex = 0
        Me.chkVtzModulyKalibraciaZariadenia.EnterMoveNextControl = True
        Me.chkVtzModulyKalibraciaZariadenia.EnterStop = False
        Me.chkVtzModulyKalibraciaZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkVtzModulyKalibraciaZariadenia, "chkVtzModulyKalibraciaZariadenia")
        Me.chkVtzModulyKalibraciaZariadenia.Name = "chkVtzModulyKalibraciaZariadenia"
        Me.chkVtzModulyKalibraciaZariadenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkVtzModulyKalibraciaZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkVtzModulyKalibraciaZariadenia.Properties.Caption = resources.GetString("chkVtzModulyKalibraciaZariadenia.Properties.Caption")
        Me.chkVtzModulyKalibraciaZariadenia.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'chkVtzModulyNedostatky
        '
        Me.chkVtzModulyNedostatky.EnterIndex = 0
        Me.chkVtzModulyNedostatky.EnterMoveNextControl = True
        Me.chkVtzModulyNedostatky.EnterStop = False
        Me.chkVtzModulyNedostatky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkVtzModulyNedostatky, "chkVtzModulyNedostatky")
        Me.chkVtzModulyNedostatky.Name = "chkVtzModulyNedostatky"
        Me.chkVtzModulyNedostatky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkVtzModulyNedostatky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkVtzModulyNedostatky.Properties.Caption = resources.GetString("chkVtzModulyNedostatky.Properties.Caption")
        Me.chkVtzModulyNedostatky.StyleController = Me.BLayoutControl1
        '
        'chkVtzModulyMerania
        '
        Me.chkVtzModulyMerania.EnterIndex = 0
        Me.chkVtzModulyMerania.EnterMoveNextControl = True
        Me.chkVtzModulyMerania.EnterStop = False
        Me.chkVtzModulyMerania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkVtzModulyMerania, "chkVtzModulyMerania")
        Me.chkVtzModulyMerania.Name = "chkVtzModulyMerania"
        Me.chkVtzModulyMerania.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkVtzModulyMerania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkVtzModulyMerania.Properties.Caption = resources.GetString("chkVtzModulyMerania.Properties.Caption")
        Me.chkVtzModulyMerania.StyleController = Me.BLayoutControl1
        '
        'chkVtzModulyPrehliadky
        '
        Me.chkVtzModulyPrehliadky.EnterIndex = 0
        Me.chkVtzModulyPrehliadky.EnterMoveNextControl = True
        Me.chkVtzModulyPrehliadky.EnterStop = False
        Me.chkVtzModulyPrehliadky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkVtzModulyPrehliadky, "chkVtzModulyPrehliadky")
        Me.chkVtzModulyPrehliadky.Name = "chkVtzModulyPrehliadky"
        Me.chkVtzModulyPrehliadky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkVtzModulyPrehliadky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkVtzModulyPrehliadky.Properties.Caption = resources.GetString("chkVtzModulyPrehliadky.Properties.Caption")
        Me.chkVtzModulyPrehliadky.StyleController = Me.BLayoutControl1
        '
        'chkVtzModulyPoruchy
        '
        Me.chkVtzModulyPoruchy.EnterIndex = 0
        Me.chkVtzModulyPoruchy.EnterMoveNextControl = True
        Me.chkVtzModulyPoruchy.EnterStop = False
        Me.chkVtzModulyPoruchy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkVtzModulyPoruchy, "chkVtzModulyPoruchy")
        Me.chkVtzModulyPoruchy.Name = "chkVtzModulyPoruchy"
        Me.chkVtzModulyPoruchy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkVtzModulyPoruchy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkVtzModulyPoruchy.Properties.Caption = resources.GetString("chkVtzModulyPoruchy.Properties.Caption")
        Me.chkVtzModulyPoruchy.StyleController = Me.BLayoutControl1
        '
        'chkVtzModulyRevizneSpravy
        '
        Me.chkVtzModulyRevizneSpravy.EnterIndex = 0
        Me.chkVtzModulyRevizneSpravy.EnterMoveNextControl = True
        Me.chkVtzModulyRevizneSpravy.EnterStop = False
        Me.chkVtzModulyRevizneSpravy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkVtzModulyRevizneSpravy, "chkVtzModulyRevizneSpravy")
        Me.chkVtzModulyRevizneSpravy.Name = "chkVtzModulyRevizneSpravy"
        Me.chkVtzModulyRevizneSpravy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkVtzModulyRevizneSpravy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkVtzModulyRevizneSpravy.Properties.Caption = resources.GetString("chkVtzModulyRevizneSpravy.Properties.Caption")
        Me.chkVtzModulyRevizneSpravy.StyleController = Me.BLayoutControl1
        '
        'chkVtzModulySkolenia
        '
        Me.chkVtzModulySkolenia.EnterIndex = 0
        Me.chkVtzModulySkolenia.EnterMoveNextControl = True
        Me.chkVtzModulySkolenia.EnterStop = False
        Me.chkVtzModulySkolenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkVtzModulySkolenia, "chkVtzModulySkolenia")
        Me.chkVtzModulySkolenia.Name = "chkVtzModulySkolenia"
        Me.chkVtzModulySkolenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkVtzModulySkolenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkVtzModulySkolenia.Properties.Caption = resources.GetString("chkVtzModulySkolenia.Properties.Caption")
        Me.chkVtzModulySkolenia.StyleController = Me.BLayoutControl1
        '
        'chkVtzModulyVykazyPrac
        '
        Me.chkVtzModulyVykazyPrac.EnterIndex = 0
        Me.chkVtzModulyVykazyPrac.EnterMoveNextControl = True
        Me.chkVtzModulyVykazyPrac.EnterStop = False
        Me.chkVtzModulyVykazyPrac.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkVtzModulyVykazyPrac, "chkVtzModulyVykazyPrac")
        Me.chkVtzModulyVykazyPrac.Name = "chkVtzModulyVykazyPrac"
        Me.chkVtzModulyVykazyPrac.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkVtzModulyVykazyPrac.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkVtzModulyVykazyPrac.Properties.Caption = resources.GetString("chkVtzModulyVykazyPrac.Properties.Caption")
        Me.chkVtzModulyVykazyPrac.StyleController = Me.BLayoutControl1
        '
        'chkVtzModulyNezaradeneZariadenia
        '
        Me.chkVtzModulyNezaradeneZariadenia.EnterIndex = 0
        Me.chkVtzModulyNezaradeneZariadenia.EnterMoveNextControl = True
        Me.chkVtzModulyNezaradeneZariadenia.EnterStop = False
        Me.chkVtzModulyNezaradeneZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkVtzModulyNezaradeneZariadenia, "chkVtzModulyNezaradeneZariadenia")
        Me.chkVtzModulyNezaradeneZariadenia.Name = "chkVtzModulyNezaradeneZariadenia"
        Me.chkVtzModulyNezaradeneZariadenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkVtzModulyNezaradeneZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkVtzModulyNezaradeneZariadenia.Properties.Caption = resources.GetString("chkVtzModulyNezaradeneZariadenia.Properties.Caption")
        Me.chkVtzModulyNezaradeneZariadenia.StyleController = Me.BLayoutControl1
        '
        'chkVtzModulyNastenneHydranty
        '
        Me.chkVtzModulyNastenneHydranty.EnterIndex = 0
        Me.chkVtzModulyNastenneHydranty.EnterMoveNextControl = True
        Me.chkVtzModulyNastenneHydranty.EnterStop = False
        Me.chkVtzModulyNastenneHydranty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkVtzModulyNastenneHydranty, "chkVtzModulyNastenneHydranty")
        Me.chkVtzModulyNastenneHydranty.Name = "chkVtzModulyNastenneHydranty"
        Me.chkVtzModulyNastenneHydranty.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkVtzModulyNastenneHydranty.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkVtzModulyNastenneHydranty.Properties.Caption = resources.GetString("chkVtzModulyNastenneHydranty.Properties.Caption")
        Me.chkVtzModulyNastenneHydranty.StyleController = Me.BLayoutControl1
        '
        'chkVtzModulyPoziarneUzavery
        '
        Me.chkVtzModulyPoziarneUzavery.EnterIndex = 0
        Me.chkVtzModulyPoziarneUzavery.EnterMoveNextControl = True
        Me.chkVtzModulyPoziarneUzavery.EnterStop = False
        Me.chkVtzModulyPoziarneUzavery.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkVtzModulyPoziarneUzavery, "chkVtzModulyPoziarneUzavery")
        Me.chkVtzModulyPoziarneUzavery.Name = "chkVtzModulyPoziarneUzavery"
        Me.chkVtzModulyPoziarneUzavery.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkVtzModulyPoziarneUzavery.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkVtzModulyPoziarneUzavery.Properties.Caption = resources.GetString("chkVtzModulyPoziarneUzavery.Properties.Caption")
        Me.chkVtzModulyPoziarneUzavery.StyleController = Me.BLayoutControl1
        '
        'chkVtzModulyPoziarneNadrze
        '
        Me.chkVtzModulyPoziarneNadrze.EnterIndex = 0
        Me.chkVtzModulyPoziarneNadrze.EnterMoveNextControl = True
        Me.chkVtzModulyPoziarneNadrze.EnterStop = False
        Me.chkVtzModulyPoziarneNadrze.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkVtzModulyPoziarneNadrze, "chkVtzModulyPoziarneNadrze")
        Me.chkVtzModulyPoziarneNadrze.Name = "chkVtzModulyPoziarneNadrze"
        Me.chkVtzModulyPoziarneNadrze.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkVtzModulyPoziarneNadrze.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkVtzModulyPoziarneNadrze.Properties.Caption = resources.GetString("chkVtzModulyPoziarneNadrze.Properties.Caption")
        Me.chkVtzModulyPoziarneNadrze.StyleController = Me.BLayoutControl1
        '
        'chkVtzModulyZdvihacieZariadenia
        '
        Me.chkVtzModulyZdvihacieZariadenia.EnterIndex = 0
        Me.chkVtzModulyZdvihacieZariadenia.EnterMoveNextControl = True
        Me.chkVtzModulyZdvihacieZariadenia.EnterStop = False
        Me.chkVtzModulyZdvihacieZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkVtzModulyZdvihacieZariadenia, "chkVtzModulyZdvihacieZariadenia")
        Me.chkVtzModulyZdvihacieZariadenia.Name = "chkVtzModulyZdvihacieZariadenia"
        Me.chkVtzModulyZdvihacieZariadenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkVtzModulyZdvihacieZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkVtzModulyZdvihacieZariadenia.Properties.Caption = resources.GetString("chkVtzModulyZdvihacieZariadenia.Properties.Caption")
        Me.chkVtzModulyZdvihacieZariadenia.StyleController = Me.BLayoutControl1
        '
        'chkVtzModulyTlakoveZariadenia
        '
        Me.chkVtzModulyTlakoveZariadenia.EnterIndex = 0
        Me.chkVtzModulyTlakoveZariadenia.EnterMoveNextControl = True
        Me.chkVtzModulyTlakoveZariadenia.EnterStop = False
        Me.chkVtzModulyTlakoveZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkVtzModulyTlakoveZariadenia, "chkVtzModulyTlakoveZariadenia")
        Me.chkVtzModulyTlakoveZariadenia.Name = "chkVtzModulyTlakoveZariadenia"
        Me.chkVtzModulyTlakoveZariadenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkVtzModulyTlakoveZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkVtzModulyTlakoveZariadenia.Properties.Caption = resources.GetString("chkVtzModulyTlakoveZariadenia.Properties.Caption")
        Me.chkVtzModulyTlakoveZariadenia.StyleController = Me.BLayoutControl1
        '
        'chkVtzModulyPlynoveZariadenia
        '
        Me.chkVtzModulyPlynoveZariadenia.EnterIndex = 0
        Me.chkVtzModulyPlynoveZariadenia.EnterMoveNextControl = True
        Me.chkVtzModulyPlynoveZariadenia.EnterStop = False
        Me.chkVtzModulyPlynoveZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkVtzModulyPlynoveZariadenia, "chkVtzModulyPlynoveZariadenia")
        Me.chkVtzModulyPlynoveZariadenia.Name = "chkVtzModulyPlynoveZariadenia"
        Me.chkVtzModulyPlynoveZariadenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkVtzModulyPlynoveZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkVtzModulyPlynoveZariadenia.Properties.Caption = resources.GetString("chkVtzModulyPlynoveZariadenia.Properties.Caption")
        Me.chkVtzModulyPlynoveZariadenia.StyleController = Me.BLayoutControl1
        '
        'chkVtzModulyPHP
        '
        Me.chkVtzModulyPHP.EnterIndex = 0
        Me.chkVtzModulyPHP.EnterMoveNextControl = True
        Me.chkVtzModulyPHP.EnterStop = False
        Me.chkVtzModulyPHP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkVtzModulyPHP, "chkVtzModulyPHP")
        Me.chkVtzModulyPHP.Name = "chkVtzModulyPHP"
        Me.chkVtzModulyPHP.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkVtzModulyPHP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkVtzModulyPHP.Properties.Caption = resources.GetString("chkVtzModulyPHP.Properties.Caption")
        Me.chkVtzModulyPHP.StyleController = Me.BLayoutControl1
        '
        'chkVtzModulyDraha
        '
        Me.chkVtzModulyDraha.EnterIndex = 0
        Me.chkVtzModulyDraha.EnterMoveNextControl = True
        Me.chkVtzModulyDraha.EnterStop = False
        Me.chkVtzModulyDraha.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkVtzModulyDraha, "chkVtzModulyDraha")
        Me.chkVtzModulyDraha.Name = "chkVtzModulyDraha"
        Me.chkVtzModulyDraha.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkVtzModulyDraha.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkVtzModulyDraha.Properties.Caption = resources.GetString("chkVtzModulyDraha.Properties.Caption")
        Me.chkVtzModulyDraha.StyleController = Me.BLayoutControl1
        '
        'chkVtzModulyElektrickeZariadenia
        '
        Me.chkVtzModulyElektrickeZariadenia.EnterIndex = 0
        Me.chkVtzModulyElektrickeZariadenia.EnterMoveNextControl = True
        Me.chkVtzModulyElektrickeZariadenia.EnterStop = False
        Me.chkVtzModulyElektrickeZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkVtzModulyElektrickeZariadenia, "chkVtzModulyElektrickeZariadenia")
        Me.chkVtzModulyElektrickeZariadenia.Name = "chkVtzModulyElektrickeZariadenia"
        Me.chkVtzModulyElektrickeZariadenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkVtzModulyElektrickeZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkVtzModulyElektrickeZariadenia.Properties.Caption = resources.GetString("chkVtzModulyElektrickeZariadenia.Properties.Caption")
        Me.chkVtzModulyElektrickeZariadenia.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItemPoziarneNadrze, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.EmptySpaceItem2, Me.LayoutControlItem11, Me.LayoutControlItem15, Me.LayoutControlItem17, Me.LayoutControlItemNedostatky, Me.LayoutControlItem12, Me.LayoutControlItem14, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.BLayoutControlItem1, Me.LayoutControlItem16, Me.LayoutControlItem10})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 376)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkVtzModulyElektrickeZariadenia
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(240, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkVtzModulyDraha
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(240, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkVtzModulyPHP
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(240, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkVtzModulyPlynoveZariadenia
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(240, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.chkVtzModulyTlakoveZariadenia
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(240, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.chkVtzModulyZdvihacieZariadenia
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(240, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.chkVtzModulyPoziarneUzavery
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(240, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItemPoziarneNadrze
        '
        Me.LayoutControlItemPoziarneNadrze.Control = Me.chkVtzModulyPoziarneNadrze
        Me.LayoutControlItemPoziarneNadrze.Location = New System.Drawing.Point(0, 210)
        Me.LayoutControlItemPoziarneNadrze.Name = "LayoutControlItemPoziarneNadrze"
        Me.LayoutControlItemPoziarneNadrze.Size = New System.Drawing.Size(240, 30)
        Me.LayoutControlItemPoziarneNadrze.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemPoziarneNadrze.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.chkVtzModulyNastenneHydranty
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 240)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(240, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chkVtzModulyNezaradeneZariadenia
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 270)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(240, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(240, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 330)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.chkVtzModulyVykazyPrac
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(250, 30)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(270, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chkVtzModulySkolenia
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(250, 210)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(270, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.chkVtzModulyPoruchy
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(250, 60)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(270, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.chkVtzModulyPrehliadky
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(250, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(270, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.chkVtzModulyMerania
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(250, 90)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(270, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItemNedostatky
        '
        Me.LayoutControlItemNedostatky.Control = Me.chkVtzModulyNedostatky
        resources.ApplyResources(Me.LayoutControlItemNedostatky, "LayoutControlItemNedostatky")
        Me.LayoutControlItemNedostatky.Location = New System.Drawing.Point(250, 120)
        Me.LayoutControlItemNedostatky.Name = "LayoutControlItemNedostatky"
        Me.LayoutControlItemNedostatky.Size = New System.Drawing.Size(270, 30)
        Me.LayoutControlItemNedostatky.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemNedostatky.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.chkVtzModulyRevizneSpravy
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(250, 150)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(270, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(320, 344)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(200, 32)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 344)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(320, 32)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 330)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(520, 14)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.chkVtzModulyKalibraciaZariadenia
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 300)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(240, 30)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.chkVtzModulyFakturacia
        Me.LayoutControlItem19.Location = New System.Drawing.Point(250, 240)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(270, 30)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.chkVtzModulyVykonyPrac
        Me.LayoutControlItem20.Location = New System.Drawing.Point(250, 270)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(270, 30)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.chkVtzModulyOsvedcenia
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(250, 180)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(270, 30)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.chkVtzModulyRevizneSpravy
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(250, 58)
        Me.LayoutControlItem13.Name = "LayoutControlItem12"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(270, 29)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'parVtzModuly
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parVtzModuly"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.chkVtzModulyOsvedcenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtzModulyVykonyPrac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtzModulyFakturacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtzModulyKalibraciaZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtzModulyNedostatky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtzModulyMerania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtzModulyPrehliadky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtzModulyPoruchy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtzModulyRevizneSpravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtzModulySkolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtzModulyVykazyPrac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtzModulyNezaradeneZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtzModulyNastenneHydranty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtzModulyPoziarneUzavery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtzModulyPoziarneNadrze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtzModulyZdvihacieZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtzModulyTlakoveZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtzModulyPlynoveZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtzModulyPHP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtzModulyDraha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtzModulyElektrickeZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPoziarneNadrze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNedostatky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents chkVtzModulyElektrickeZariadenia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkVtzModulyDraha As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkVtzModulyNezaradeneZariadenia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents chkVtzModulyNastenneHydranty As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents chkVtzModulyPoziarneUzavery As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents chkVtzModulyPoziarneNadrze As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents chkVtzModulyZdvihacieZariadenia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents chkVtzModulyTlakoveZariadenia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents chkVtzModulyPlynoveZariadenia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents chkVtzModulyPHP As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPoziarneNadrze As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkVtzModulyVykazyPrac As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkVtzModulyRevizneSpravy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents chkVtzModulySkolenia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkVtzModulyPoruchy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkVtzModulyPrehliadky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkVtzModulyMerania As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkVtzModulyNedostatky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemNedostatky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents chkVtzModulyKalibraciaZariadenia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkVtzModulyFakturacia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkVtzModulyVykonyPrac As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkVtzModulyOsvedcenia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
