<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parCrmModuly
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parCrmModuly))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.chkCrmReklamacie = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkCrmZakazky = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkCrmSchvalovanie = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkCrmModulyVykazyPrac = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.chkCrmModulyListovaPosta = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkCrmModulyMailingy = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkCrmModulyDokumenty = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkCrmModulySpravy = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkCrmModulyKalendar = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkCrmModulyZariadenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkCrmModulyCentrum = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkCrmModulyUlohy = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkCrmModulyProjekty = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkCrmModulyServisnePripady = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkCrmModulyObchodnePripady = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkModulyDochadzka = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZariad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemObchPrip = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemServPrip = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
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
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZariad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObchPrip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemServPrip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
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
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16, Me.LayoutControlItem8})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(567, 168, 650, 400)
        Me.BLayoutControl1.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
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
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.chkModulyDochadzka
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(252, 210)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(251, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.chkCrmSchvalovanie
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(252, 210)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(251, 60)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem7, Me.LayoutControlItemZariad, Me.LayoutControlItem11, Me.LayoutControlItemObchPrip, Me.LayoutControlItemServPrip, Me.LayoutControlItem5, Me.LayoutControlItem14, Me.LayoutControlItem4, Me.EmptySpaceItem4, Me.LayoutControlItem15, Me.LayoutControlItem13, Me.LayoutControlItem10, Me.SimpleLabelItem2, Me.SimpleLabelItem3, Me.LayoutControlItem6, Me.LayoutControlItem9})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 459)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.chkCrmModulyMailingy
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(258, 180)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(262, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(390, 427)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(130, 32)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 240)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(520, 187)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 427)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(390, 32)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chkCrmModulyKalendar
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 210)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(248, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.chkCrmModulyCentrum
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(258, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(262, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.chkCrmModulyUlohy
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(248, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItemZariad
        '
        Me.LayoutControlItemZariad.Control = Me.chkCrmModulyZariadenia
        resources.ApplyResources(Me.LayoutControlItemZariad, "LayoutControlItemZariad")
        Me.LayoutControlItemZariad.Location = New System.Drawing.Point(258, 30)
        Me.LayoutControlItemZariad.Name = "LayoutControlItemZariad"
        Me.LayoutControlItemZariad.Size = New System.Drawing.Size(262, 30)
        Me.LayoutControlItemZariad.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemZariad.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chkCrmModulyDokumenty
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(258, 90)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(262, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItemObchPrip
        '
        Me.LayoutControlItemObchPrip.Control = Me.chkCrmModulyObchodnePripady
        resources.ApplyResources(Me.LayoutControlItemObchPrip, "LayoutControlItemObchPrip")
        Me.LayoutControlItemObchPrip.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemObchPrip.Name = "LayoutControlItemObchPrip"
        Me.LayoutControlItemObchPrip.Size = New System.Drawing.Size(248, 30)
        Me.LayoutControlItemObchPrip.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemObchPrip.TextVisible = False
        '
        'LayoutControlItemServPrip
        '
        Me.LayoutControlItemServPrip.Control = Me.chkCrmModulyServisnePripady
        resources.ApplyResources(Me.LayoutControlItemServPrip, "LayoutControlItemServPrip")
        Me.LayoutControlItemServPrip.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemServPrip.Name = "LayoutControlItemServPrip"
        Me.LayoutControlItemServPrip.Size = New System.Drawing.Size(248, 30)
        Me.LayoutControlItemServPrip.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemServPrip.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.chkCrmModulyProjekty
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(248, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.chkCrmZakazky
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(248, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkCrmModulyVykazyPrac
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(258, 60)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(262, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(248, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 240)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.chkCrmReklamacie
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(248, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.chkCrmModulyListovaPosta
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(258, 210)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(262, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.chkCrmModulySpravy
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(258, 150)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(262, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 9, 8)
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(248, 30)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(124, 13)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(258, 120)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 9, 8)
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(262, 30)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(124, 13)
        '
        'parCrmModuly
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parCrmModuly"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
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
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZariad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObchPrip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemServPrip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
End Class
