<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parProModuly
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parProModuly))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl
        Me.chkProModulyImportDocux = New ObneDor.Fw.Win.bCheckEdit
        Me.BCheckEditZmluvy = New ObneDor.Fw.Win.bCheckEdit
        Me.chkCrmModulyHodnotenia = New ObneDor.Fw.Win.bCheckEdit
        Me.chkCrmModulySkolenia = New ObneDor.Fw.Win.bCheckEdit
        Me.chkCrmModulyOOPP = New ObneDor.Fw.Win.bCheckEdit
        Me.chkCrmModulyOsvedcenia = New ObneDor.Fw.Win.bCheckEdit
        Me.chkCrmReklamacie = New ObneDor.Fw.Win.bCheckEdit
        Me.chkCrmZakazky = New ObneDor.Fw.Win.bCheckEdit
        Me.chkCrmSchvalovanie = New ObneDor.Fw.Win.bCheckEdit
        Me.chkCrmModulyVykazyPrac = New ObneDor.Fw.Win.bCheckEdit
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton
        Me.chkCrmModulyListovaPosta = New ObneDor.Fw.Win.bCheckEdit
        Me.chkCrmModulyMailingy = New ObneDor.Fw.Win.bCheckEdit
        Me.chkCrmModulyDokumenty = New ObneDor.Fw.Win.bCheckEdit
        Me.chkCrmModulySpravy = New ObneDor.Fw.Win.bCheckEdit
        Me.chkCrmModulyKalendar = New ObneDor.Fw.Win.bCheckEdit
        Me.chkCrmModulyZariadenia = New ObneDor.Fw.Win.bCheckEdit
        Me.chkCrmModulyCentrum = New ObneDor.Fw.Win.bCheckEdit
        Me.chkCrmModulyUlohy = New ObneDor.Fw.Win.bCheckEdit
        Me.chkCrmModulyProjekty = New ObneDor.Fw.Win.bCheckEdit
        Me.chkCrmModulyServisnePripady = New ObneDor.Fw.Win.bCheckEdit
        Me.chkCrmModulyObchodnePripady = New ObneDor.Fw.Win.bCheckEdit
        Me.chkModulyDochadzka = New ObneDor.Fw.Win.bCheckEdit
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItemObchPrip = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItemServPrip = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.LayoutControlItemZariad = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BLayoutControlItemZmluvy = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BLayoutControlItemHodnotenia = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.chkProModulyImportDocux.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZmluvy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrmModulyHodnotenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrmModulySkolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrmModulyOOPP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrmModulyOsvedcenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrmReklamacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrmZakazky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrmSchvalovanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrmModulyVykazyPrac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrmModulyListovaPosta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrmModulyMailingy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrmModulyDokumenty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrmModulySpravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrmModulyKalendar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrmModulyZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrmModulyCentrum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrmModulyUlohy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrmModulyProjekty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrmModulyServisnePripady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrmModulyObchodnePripady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkModulyDochadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObchPrip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemServPrip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZariad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZmluvy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemHodnotenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.chkProModulyImportDocux)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZmluvy)
        Me.BLayoutControl1.Controls.Add(Me.chkCrmModulyHodnotenia)
        Me.BLayoutControl1.Controls.Add(Me.chkCrmModulySkolenia)
        Me.BLayoutControl1.Controls.Add(Me.chkCrmModulyOOPP)
        Me.BLayoutControl1.Controls.Add(Me.chkCrmModulyOsvedcenia)
        Me.BLayoutControl1.Controls.Add(Me.chkCrmReklamacie)
        Me.BLayoutControl1.Controls.Add(Me.chkCrmZakazky)
        Me.BLayoutControl1.Controls.Add(Me.chkCrmSchvalovanie)
        Me.BLayoutControl1.Controls.Add(Me.chkCrmModulyVykazyPrac)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.chkCrmModulyListovaPosta)
        Me.BLayoutControl1.Controls.Add(Me.chkCrmModulyMailingy)
        Me.BLayoutControl1.Controls.Add(Me.chkCrmModulyDokumenty)
        Me.BLayoutControl1.Controls.Add(Me.chkCrmModulySpravy)
        Me.BLayoutControl1.Controls.Add(Me.chkCrmModulyKalendar)
        Me.BLayoutControl1.Controls.Add(Me.chkCrmModulyZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.chkCrmModulyCentrum)
        Me.BLayoutControl1.Controls.Add(Me.chkCrmModulyUlohy)
        Me.BLayoutControl1.Controls.Add(Me.chkCrmModulyProjekty)
        Me.BLayoutControl1.Controls.Add(Me.chkCrmModulyServisnePripady)
        Me.BLayoutControl1.Controls.Add(Me.chkCrmModulyObchodnePripady)
        Me.BLayoutControl1.Controls.Add(Me.chkModulyDochadzka)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(688, 216, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'chkProModulyImportDocux
        '
        Me.chkProModulyImportDocux.EnterIndex = 0
        Me.chkProModulyImportDocux.EnterStop = False
        Me.chkProModulyImportDocux.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkProModulyImportDocux, "chkProModulyImportDocux")
        Me.chkProModulyImportDocux.Name = "chkProModulyImportDocux"
        Me.chkProModulyImportDocux.Properties.Caption = resources.GetString("chkProModulyImportDocux.Properties.Caption")
        Me.chkProModulyImportDocux.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZmluvy
        '
        Me.BCheckEditZmluvy.EnterIndex = 0
        Me.BCheckEditZmluvy.EnterStop = False
        Me.BCheckEditZmluvy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZmluvy, "BCheckEditZmluvy")
        Me.BCheckEditZmluvy.Name = "BCheckEditZmluvy"
        Me.BCheckEditZmluvy.Properties.Caption = resources.GetString("BCheckEditZmluvy.Properties.Caption")
        Me.BCheckEditZmluvy.StyleController = Me.BLayoutControl1
        '
        'chkCrmModulyHodnotenia
        '
        Me.chkCrmModulyHodnotenia.EnterIndex = 0
        Me.chkCrmModulyHodnotenia.EnterStop = False
        Me.chkCrmModulyHodnotenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCrmModulyHodnotenia, "chkCrmModulyHodnotenia")
        Me.chkCrmModulyHodnotenia.Name = "chkCrmModulyHodnotenia"
        Me.chkCrmModulyHodnotenia.Properties.Caption = resources.GetString("chkCrmModulyHodnotenia.Properties.Caption")
        Me.chkCrmModulyHodnotenia.StyleController = Me.BLayoutControl1
        '
        'chkCrmModulySkolenia
        '
        Me.chkCrmModulySkolenia.EnterIndex = 0
        Me.chkCrmModulySkolenia.EnterStop = False
        Me.chkCrmModulySkolenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCrmModulySkolenia, "chkCrmModulySkolenia")
        Me.chkCrmModulySkolenia.Name = "chkCrmModulySkolenia"
        Me.chkCrmModulySkolenia.Properties.Caption = resources.GetString("chkCrmModulySkolenia.Properties.Caption")
        Me.chkCrmModulySkolenia.StyleController = Me.BLayoutControl1
        '
        'chkCrmModulyOOPP
        '
        Me.chkCrmModulyOOPP.EnterIndex = 0
        Me.chkCrmModulyOOPP.EnterStop = False
        Me.chkCrmModulyOOPP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCrmModulyOOPP, "chkCrmModulyOOPP")
        Me.chkCrmModulyOOPP.Name = "chkCrmModulyOOPP"
        Me.chkCrmModulyOOPP.Properties.Caption = resources.GetString("chkCrmModulyOOPP.Properties.Caption")
        Me.chkCrmModulyOOPP.StyleController = Me.BLayoutControl1
        '
        'chkCrmModulyOsvedcenia
        '
        Me.chkCrmModulyOsvedcenia.EnterIndex = 0
        Me.chkCrmModulyOsvedcenia.EnterStop = False
        Me.chkCrmModulyOsvedcenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCrmModulyOsvedcenia, "chkCrmModulyOsvedcenia")
        Me.chkCrmModulyOsvedcenia.Name = "chkCrmModulyOsvedcenia"
        Me.chkCrmModulyOsvedcenia.Properties.Caption = resources.GetString("chkCrmModulyOsvedcenia.Properties.Caption")
        Me.chkCrmModulyOsvedcenia.StyleController = Me.BLayoutControl1
        '
        'chkCrmReklamacie
        '
        Me.chkCrmReklamacie.EnterIndex = 0
        Me.chkCrmReklamacie.EnterMoveNextControl = True
        Me.chkCrmReklamacie.EnterStop = False
        Me.chkCrmReklamacie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCrmReklamacie, "chkCrmReklamacie")
        Me.chkCrmReklamacie.Name = "chkCrmReklamacie"
        Me.chkCrmReklamacie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkCrmReklamacie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkCrmReklamacie.Properties.Caption = resources.GetString("chkCrmReklamacie.Properties.Caption")
        Me.chkCrmReklamacie.StyleController = Me.BLayoutControl1
        '
        'chkCrmZakazky
        '
        Me.chkCrmZakazky.EnterIndex = 0
        Me.chkCrmZakazky.EnterMoveNextControl = True
        Me.chkCrmZakazky.EnterStop = False
        Me.chkCrmZakazky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCrmZakazky, "chkCrmZakazky")
        Me.chkCrmZakazky.Name = "chkCrmZakazky"
        Me.chkCrmZakazky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkCrmZakazky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkCrmZakazky.Properties.Caption = resources.GetString("chkCrmZakazky.Properties.Caption")
        Me.chkCrmZakazky.StyleController = Me.BLayoutControl1
        '
        'chkCrmSchvalovanie
        '
        Me.chkCrmSchvalovanie.EnterIndex = 0
        Me.chkCrmSchvalovanie.EnterMoveNextControl = True
        Me.chkCrmSchvalovanie.EnterStop = False
        Me.chkCrmSchvalovanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCrmSchvalovanie, "chkCrmSchvalovanie")
        Me.chkCrmSchvalovanie.Name = "chkCrmSchvalovanie"
        Me.chkCrmSchvalovanie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkCrmSchvalovanie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkCrmSchvalovanie.Properties.Caption = resources.GetString("chkCrmSchvalovanie.Properties.Caption")
        Me.chkCrmSchvalovanie.StyleController = Me.BLayoutControl1
        '
        'chkCrmModulyVykazyPrac
        '
        Me.chkCrmModulyVykazyPrac.EnterIndex = 0
        Me.chkCrmModulyVykazyPrac.EnterMoveNextControl = True
        Me.chkCrmModulyVykazyPrac.EnterStop = False
        Me.chkCrmModulyVykazyPrac.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCrmModulyVykazyPrac, "chkCrmModulyVykazyPrac")
        Me.chkCrmModulyVykazyPrac.Name = "chkCrmModulyVykazyPrac"
        Me.chkCrmModulyVykazyPrac.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkCrmModulyVykazyPrac.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkCrmModulyVykazyPrac.Properties.Caption = resources.GetString("chkCrmModulyVykazyPrac.Properties.Caption")
        Me.chkCrmModulyVykazyPrac.StyleController = Me.BLayoutControl1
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
        'chkCrmModulyListovaPosta
        '
        Me.chkCrmModulyListovaPosta.EnterIndex = 0
        Me.chkCrmModulyListovaPosta.EnterMoveNextControl = True
        Me.chkCrmModulyListovaPosta.EnterStop = False
        Me.chkCrmModulyListovaPosta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCrmModulyListovaPosta, "chkCrmModulyListovaPosta")
        Me.chkCrmModulyListovaPosta.Name = "chkCrmModulyListovaPosta"
        Me.chkCrmModulyListovaPosta.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkCrmModulyListovaPosta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkCrmModulyListovaPosta.Properties.Caption = resources.GetString("chkCrmModulyListovaPosta.Properties.Caption")
        Me.chkCrmModulyListovaPosta.StyleController = Me.BLayoutControl1
        '
        'chkCrmModulyMailingy
        '
        Me.chkCrmModulyMailingy.EnterIndex = 0
        Me.chkCrmModulyMailingy.EnterMoveNextControl = True
        Me.chkCrmModulyMailingy.EnterStop = False
        Me.chkCrmModulyMailingy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCrmModulyMailingy, "chkCrmModulyMailingy")
        Me.chkCrmModulyMailingy.Name = "chkCrmModulyMailingy"
        Me.chkCrmModulyMailingy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkCrmModulyMailingy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkCrmModulyMailingy.Properties.Caption = resources.GetString("chkCrmModulyMailingy.Properties.Caption")
        Me.chkCrmModulyMailingy.StyleController = Me.BLayoutControl1
        '
        'chkCrmModulyDokumenty
        '
        Me.chkCrmModulyDokumenty.EnterIndex = 0
        Me.chkCrmModulyDokumenty.EnterMoveNextControl = True
        Me.chkCrmModulyDokumenty.EnterStop = False
        Me.chkCrmModulyDokumenty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCrmModulyDokumenty, "chkCrmModulyDokumenty")
        Me.chkCrmModulyDokumenty.Name = "chkCrmModulyDokumenty"
        Me.chkCrmModulyDokumenty.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkCrmModulyDokumenty.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkCrmModulyDokumenty.Properties.Caption = resources.GetString("chkCrmModulyDokumenty.Properties.Caption")
        Me.chkCrmModulyDokumenty.StyleController = Me.BLayoutControl1
        '
        'chkCrmModulySpravy
        '
        Me.chkCrmModulySpravy.EnterIndex = 0
        Me.chkCrmModulySpravy.EnterMoveNextControl = True
        Me.chkCrmModulySpravy.EnterStop = False
        Me.chkCrmModulySpravy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCrmModulySpravy, "chkCrmModulySpravy")
        Me.chkCrmModulySpravy.Name = "chkCrmModulySpravy"
        Me.chkCrmModulySpravy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkCrmModulySpravy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkCrmModulySpravy.Properties.Caption = resources.GetString("chkCrmModulySpravy.Properties.Caption")
        Me.chkCrmModulySpravy.StyleController = Me.BLayoutControl1
        '
        'chkCrmModulyKalendar
        '
        Me.chkCrmModulyKalendar.EnterIndex = 0
        Me.chkCrmModulyKalendar.EnterMoveNextControl = True
        Me.chkCrmModulyKalendar.EnterStop = False
        Me.chkCrmModulyKalendar.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCrmModulyKalendar, "chkCrmModulyKalendar")
        Me.chkCrmModulyKalendar.Name = "chkCrmModulyKalendar"
        Me.chkCrmModulyKalendar.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkCrmModulyKalendar.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkCrmModulyKalendar.Properties.Caption = resources.GetString("chkCrmModulyKalendar.Properties.Caption")
        Me.chkCrmModulyKalendar.StyleController = Me.BLayoutControl1
        '
        'chkCrmModulyZariadenia
        '
        Me.chkCrmModulyZariadenia.EnterIndex = 0
        Me.chkCrmModulyZariadenia.EnterMoveNextControl = True
        Me.chkCrmModulyZariadenia.EnterStop = False
        Me.chkCrmModulyZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCrmModulyZariadenia, "chkCrmModulyZariadenia")
        Me.chkCrmModulyZariadenia.Name = "chkCrmModulyZariadenia"
        Me.chkCrmModulyZariadenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkCrmModulyZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkCrmModulyZariadenia.Properties.Caption = resources.GetString("chkCrmModulyZariadenia.Properties.Caption")
        Me.chkCrmModulyZariadenia.StyleController = Me.BLayoutControl1
        '
        'chkCrmModulyCentrum
        '
        Me.chkCrmModulyCentrum.EnterIndex = 0
        Me.chkCrmModulyCentrum.EnterMoveNextControl = True
        Me.chkCrmModulyCentrum.EnterStop = False
        Me.chkCrmModulyCentrum.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCrmModulyCentrum, "chkCrmModulyCentrum")
        Me.chkCrmModulyCentrum.Name = "chkCrmModulyCentrum"
        Me.chkCrmModulyCentrum.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkCrmModulyCentrum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkCrmModulyCentrum.Properties.Caption = resources.GetString("chkCrmModulyCentrum.Properties.Caption")
        Me.chkCrmModulyCentrum.StyleController = Me.BLayoutControl1
        '
        'chkCrmModulyUlohy
        '
        Me.chkCrmModulyUlohy.EnterIndex = 0
        Me.chkCrmModulyUlohy.EnterMoveNextControl = True
        Me.chkCrmModulyUlohy.EnterStop = False
        Me.chkCrmModulyUlohy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCrmModulyUlohy, "chkCrmModulyUlohy")
        Me.chkCrmModulyUlohy.Name = "chkCrmModulyUlohy"
        Me.chkCrmModulyUlohy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkCrmModulyUlohy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkCrmModulyUlohy.Properties.Caption = resources.GetString("chkCrmModulyUlohy.Properties.Caption")
        Me.chkCrmModulyUlohy.StyleController = Me.BLayoutControl1
        '
        'chkCrmModulyProjekty
        '
        Me.chkCrmModulyProjekty.EnterIndex = 0
        Me.chkCrmModulyProjekty.EnterMoveNextControl = True
        Me.chkCrmModulyProjekty.EnterStop = False
        Me.chkCrmModulyProjekty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCrmModulyProjekty, "chkCrmModulyProjekty")
        Me.chkCrmModulyProjekty.Name = "chkCrmModulyProjekty"
        Me.chkCrmModulyProjekty.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkCrmModulyProjekty.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkCrmModulyProjekty.Properties.Caption = resources.GetString("chkCrmModulyProjekty.Properties.Caption")
        Me.chkCrmModulyProjekty.StyleController = Me.BLayoutControl1
        '
        'chkCrmModulyServisnePripady
        '
        Me.chkCrmModulyServisnePripady.EnterIndex = 0
        Me.chkCrmModulyServisnePripady.EnterMoveNextControl = True
        Me.chkCrmModulyServisnePripady.EnterStop = False
        Me.chkCrmModulyServisnePripady.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCrmModulyServisnePripady, "chkCrmModulyServisnePripady")
        Me.chkCrmModulyServisnePripady.Name = "chkCrmModulyServisnePripady"
        Me.chkCrmModulyServisnePripady.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkCrmModulyServisnePripady.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkCrmModulyServisnePripady.Properties.Caption = resources.GetString("chkCrmModulyServisnePripady.Properties.Caption")
        Me.chkCrmModulyServisnePripady.StyleController = Me.BLayoutControl1
        '
        'chkCrmModulyObchodnePripady
        '
        Me.chkCrmModulyObchodnePripady.EnterIndex = 0
        Me.chkCrmModulyObchodnePripady.EnterMoveNextControl = True
        Me.chkCrmModulyObchodnePripady.EnterStop = False
        Me.chkCrmModulyObchodnePripady.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCrmModulyObchodnePripady, "chkCrmModulyObchodnePripady")
        Me.chkCrmModulyObchodnePripady.Name = "chkCrmModulyObchodnePripady"
        Me.chkCrmModulyObchodnePripady.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkCrmModulyObchodnePripady.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkCrmModulyObchodnePripady.Properties.Caption = resources.GetString("chkCrmModulyObchodnePripady.Properties.Caption")
        Me.chkCrmModulyObchodnePripady.StyleController = Me.BLayoutControl1
        '
        'chkModulyDochadzka
        '
        Me.chkModulyDochadzka.EnterIndex = 0
        Me.chkModulyDochadzka.EnterMoveNextControl = True
        Me.chkModulyDochadzka.EnterStop = False
        Me.chkModulyDochadzka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkModulyDochadzka, "chkModulyDochadzka")
        Me.chkModulyDochadzka.Name = "chkModulyDochadzka"
        Me.chkModulyDochadzka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkModulyDochadzka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkModulyDochadzka.Properties.Caption = resources.GetString("chkModulyDochadzka.Properties.Caption")
        Me.chkModulyDochadzka.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemObchPrip, Me.LayoutControlItemServPrip, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.BLayoutControlItem2, Me.BLayoutControlItemZmluvy, Me.LayoutControlItem5, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem6, Me.BLayoutControlItem4, Me.EmptySpaceItem3, Me.BLayoutControlItem3, Me.BLayoutControlItemHodnotenia, Me.LayoutControlItem16, Me.LayoutControlItem11, Me.LayoutControlItem8, Me.SimpleLabelItem2, Me.SimpleLabelItem4, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem9, Me.SimpleLabelItem3, Me.LayoutControlItem4, Me.LayoutControlItemZariad, Me.LayoutControlItem7, Me.BLayoutControlItem1, Me.EmptySpaceItem5})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(641, 507)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemObchPrip
        '
        Me.LayoutControlItemObchPrip.Control = Me.chkCrmModulyObchodnePripady
        resources.ApplyResources(Me.LayoutControlItemObchPrip, "LayoutControlItemObchPrip")
        Me.LayoutControlItemObchPrip.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemObchPrip.Name = "LayoutControlItemObchPrip"
        Me.LayoutControlItemObchPrip.Size = New System.Drawing.Size(319, 30)
        Me.LayoutControlItemObchPrip.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemObchPrip.TextVisible = False
        '
        'LayoutControlItemServPrip
        '
        Me.LayoutControlItemServPrip.Control = Me.chkCrmModulyServisnePripady
        resources.ApplyResources(Me.LayoutControlItemServPrip, "LayoutControlItemServPrip")
        Me.LayoutControlItemServPrip.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemServPrip.Name = "LayoutControlItemServPrip"
        Me.LayoutControlItemServPrip.Size = New System.Drawing.Size(319, 30)
        Me.LayoutControlItemServPrip.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemServPrip.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(337, 475)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(304, 32)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 390)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(641, 85)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 475)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(337, 32)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemZariad
        '
        Me.LayoutControlItemZariad.Control = Me.chkCrmModulyZariadenia
        resources.ApplyResources(Me.LayoutControlItemZariad, "LayoutControlItemZariad")
        Me.LayoutControlItemZariad.Location = New System.Drawing.Point(0, 360)
        Me.LayoutControlItemZariad.Name = "LayoutControlItemZariad"
        Me.LayoutControlItemZariad.Size = New System.Drawing.Size(319, 30)
        Me.LayoutControlItemZariad.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemZariad.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.chkCrmModulyOOPP
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(329, 60)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(312, 30)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.chkCrmModulyOsvedcenia
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(329, 90)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(312, 30)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItemZmluvy
        '
        Me.BLayoutControlItemZmluvy.Control = Me.BCheckEditZmluvy
        Me.BLayoutControlItemZmluvy.Location = New System.Drawing.Point(329, 30)
        Me.BLayoutControlItemZmluvy.Name = "BLayoutControlItemZmluvy"
        Me.BLayoutControlItemZmluvy.Size = New System.Drawing.Size(312, 30)
        Me.BLayoutControlItemZmluvy.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZmluvy.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.chkCrmModulyProjekty
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(319, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.chkCrmZakazky
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(319, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.chkCrmReklamacie
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(319, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.chkCrmModulyUlohy
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(319, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.chkCrmModulyCentrum
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 240)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(319, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.chkProModulyImportDocux
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(329, 210)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(312, 30)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(319, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 390)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.chkCrmModulySkolenia
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(329, 120)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(312, 30)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItemHodnotenia
        '
        Me.BLayoutControlItemHodnotenia.Control = Me.chkCrmModulyHodnotenia
        Me.BLayoutControlItemHodnotenia.Location = New System.Drawing.Point(329, 150)
        Me.BLayoutControlItemHodnotenia.Name = "BLayoutControlItemHodnotenia"
        Me.BLayoutControlItemHodnotenia.Size = New System.Drawing.Size(312, 30)
        Me.BLayoutControlItemHodnotenia.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemHodnotenia.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.chkModulyDochadzka
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(329, 180)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(312, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chkCrmModulyDokumenty
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(329, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(312, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.chkCrmSchvalovanie
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 270)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(319, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 9, 8)
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(319, 30)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(72, 13)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 300)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 9, 8)
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(319, 30)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkCrmModulyVykazyPrac
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 330)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(319, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AllowHotTrack = False
        Me.SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem4.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(329, 240)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 9, 8)
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(312, 30)
        resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.chkCrmModulySpravy
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(329, 330)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(312, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.chkCrmModulyMailingy
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(329, 270)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(312, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.chkCrmModulyListovaPosta
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(329, 300)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(312, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chkCrmModulyKalendar
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 210)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(319, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(329, 360)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(312, 30)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'parProModuly
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parProModuly"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.chkProModulyImportDocux.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZmluvy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrmModulyHodnotenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrmModulySkolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrmModulyOOPP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrmModulyOsvedcenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrmReklamacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrmZakazky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrmSchvalovanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrmModulyVykazyPrac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrmModulyListovaPosta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrmModulyMailingy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrmModulyDokumenty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrmModulySpravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrmModulyKalendar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrmModulyZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrmModulyCentrum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrmModulyUlohy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrmModulyProjekty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrmModulyServisnePripady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrmModulyObchodnePripady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkModulyDochadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObchPrip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemServPrip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZariad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZmluvy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemHodnotenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents chkCrmModulyKalendar As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents chkCrmModulyZariadenia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents chkCrmModulyCentrum As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents chkCrmModulyUlohy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents chkCrmModulyProjekty As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents chkCrmModulyServisnePripady As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents chkCrmModulyObchodnePripady As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemObchPrip As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemServPrip As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZariad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkCrmModulySpravy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkCrmModulyDokumenty As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkCrmModulyMailingy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkCrmModulyListovaPosta As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents chkCrmModulyVykazyPrac As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkCrmSchvalovanie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkCrmZakazky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkCrmReklamacie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkModulyDochadzka As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkCrmModulyOsvedcenia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkCrmModulyOOPP As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkCrmModulySkolenia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkCrmModulyHodnotenia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemHodnotenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZmluvy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemZmluvy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkProModulyImportDocux As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
End Class
