<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parTlace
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
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parTlace))
      Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
      Me.BMemoEditPrinoRelTextGenerovanehoMailu = New ObneDor.Fw.Win.bMemoEdit()
      Me.BCheckEditNaPDFZobrazitUdajeZCertifikatu = New ObneDor.Fw.Win.bCheckEdit()
      Me.BCheckEditVypnutPodsvietenieWacom = New ObneDor.Fw.Win.bCheckEdit()
      Me.BSimpleButtonKonvertovatVlastneRepx = New ObneDor.Fw.Win.bSimpleButton()
      Me.BSimpleButtonRegistrujDllWacom = New ObneDor.Fw.Win.bSimpleButton()
      Me.SimpleButtonKontrolaWacom = New ObneDor.Fw.Win.bSimpleButton()
      Me.BCheckEditPovolPodpisovanieWacom = New ObneDor.Fw.Win.bCheckEdit()
      Me.BCheckEditPrinoRelAutomatNovyDoklad = New ObneDor.Fw.Win.bCheckEdit()
      Me.BCheckEditZachovatPrazdneRiadky = New ObneDor.Fw.Win.bCheckEdit()
      Me.BCheckEditPodpisovatPDF = New ObneDor.Fw.Win.bCheckEdit()
      Me.BCheckEditPrinoRelAutomat = New ObneDor.Fw.Win.bCheckEdit()
      Me.BTextEditPrinoRelSablonaID = New ObneDor.Fw.Win.bTextEdit()
      Me.BTextEditPrinoRelHeslo = New ObneDor.Fw.Win.bTextEdit()
      Me.BTextEditPrinoRelMeno = New ObneDor.Fw.Win.bTextEdit()
      Me.BTextEditPrinoRelUrl = New ObneDor.Fw.Win.bTextEdit()
      Me.BTextEditDisigExeCesta = New ObneDor.Fw.Win.bTextEdit()
      Me.BComboBoxEditTlaciarne = New ObneDor.Fw.Win.bComboBoxEdit()
      Me.BButtonEditPriecinokSign = New ObneDor.Fw.Win.bButtonEditPriecinok()
      Me.BCheckEditStaraTlacVtz = New ObneDor.Fw.Win.bCheckEdit()
      Me.BCheckEditStaraTlacCRM = New ObneDor.Fw.Win.bCheckEdit()
      Me.BCheckEditNeotvarajEmailHromadne = New ObneDor.Fw.Win.bCheckEdit()
      Me.BCheckEditOtvoritPoExp = New ObneDor.Fw.Win.bCheckEdit()
      Me.BSimpleButtonVybObrPath = New ObneDor.Fw.Win.bSimpleButton()
      Me.BTextEditPathExpRpt = New ObneDor.Fw.Win.bButtonEdit()
      Me.BButtonEditDisigPriecinokPodpisane = New ObneDor.Fw.Win.bButtonEditPriecinok()
      Me.BButtonEditDisigPriecinokNepodpisane = New ObneDor.Fw.Win.bButtonEditPriecinok()
      Me.BButtonEditCesta = New ObneDor.Fw.Win.bButtonEdit()
      Me.BTextEditHeslo = New ObneDor.Fw.Win.bTextEdit()
      Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
      Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
      Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
      Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
      Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
      Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
      Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
      Me.SimpleLabelItemDisig = New DevExpress.XtraLayout.SimpleLabelItem()
      Me.BLayoutControlItemCielovePdf = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.BLayoutControlItemZdrojovePdf = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.BLayoutControlItemDisigExe = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
      Me.SimpleLabelItemPrinoRel = New DevExpress.XtraLayout.SimpleLabelItem()
      Me.BLayoutControlItemPrinoRelMeno = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.BLayoutControlItemPrinoRelHeslo = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.BLayoutControlItemPrinoRelUrl = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
      Me.BLayoutControlItemPrinoRelSablonaID = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
      Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.BLayoutControlItemCestaCertifikat = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.BLayoutControlItemHeslo = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
      Me.BLayoutControlItemPrinoRelAutomat = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.BLayoutControlItemPrinoRelAutomatNovyDoklad = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.SimpleLabelWacom = New DevExpress.XtraLayout.SimpleLabelItem()
      Me.BLayoutControlItemRegistraciaWacom = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
      Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
      Me.BLayoutControlItemVypnutPodsvietenieWacom = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.BLayoutControlItemNaPDFZobrazitUdajeZCertifikatu = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.layPrinoRelTextGenerovanehoMailu = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.labelPrinoRelTextGenMailu = New DevExpress.XtraLayout.SimpleLabelItem()
      Me.labelPrinoRelGenDlMailInfoPart2 = New DevExpress.XtraLayout.SimpleLabelItem()
      CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.BLayoutControl1.SuspendLayout()
      CType(Me.BMemoEditPrinoRelTextGenerovanehoMailu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BCheckEditNaPDFZobrazitUdajeZCertifikatu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BCheckEditVypnutPodsvietenieWacom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BCheckEditPovolPodpisovanieWacom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BCheckEditPrinoRelAutomatNovyDoklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BCheckEditZachovatPrazdneRiadky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BCheckEditPodpisovatPDF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BCheckEditPrinoRelAutomat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BTextEditPrinoRelSablonaID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BTextEditPrinoRelHeslo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BTextEditPrinoRelMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BTextEditPrinoRelUrl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BTextEditDisigExeCesta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BComboBoxEditTlaciarne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BButtonEditPriecinokSign.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BCheckEditStaraTlacVtz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BCheckEditStaraTlacCRM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BCheckEditNeotvarajEmailHromadne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BCheckEditOtvoritPoExp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BTextEditPathExpRpt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BButtonEditDisigPriecinokPodpisane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BButtonEditDisigPriecinokNepodpisane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BButtonEditCesta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BTextEditHeslo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.SimpleLabelItemDisig, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItemCielovePdf, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItemZdrojovePdf, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItemDisigExe, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.SimpleLabelItemPrinoRel, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItemPrinoRelMeno, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItemPrinoRelHeslo, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItemPrinoRelUrl, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItemPrinoRelSablonaID, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItemCestaCertifikat, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItemHeslo, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItemPrinoRelAutomat, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItemPrinoRelAutomatNovyDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.SimpleLabelWacom, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItemRegistraciaWacom, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItemVypnutPodsvietenieWacom, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItemNaPDFZobrazitUdajeZCertifikatu, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.layPrinoRelTextGenerovanehoMailu, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.labelPrinoRelTextGenMailu, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.labelPrinoRelGenDlMailInfoPart2, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'BLayoutControl1
      '
      Me.BLayoutControl1.Controls.Add(Me.BMemoEditPrinoRelTextGenerovanehoMailu)
      Me.BLayoutControl1.Controls.Add(Me.BCheckEditNaPDFZobrazitUdajeZCertifikatu)
      Me.BLayoutControl1.Controls.Add(Me.BCheckEditVypnutPodsvietenieWacom)
      Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKonvertovatVlastneRepx)
      Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonRegistrujDllWacom)
      Me.BLayoutControl1.Controls.Add(Me.SimpleButtonKontrolaWacom)
      Me.BLayoutControl1.Controls.Add(Me.BCheckEditPovolPodpisovanieWacom)
      Me.BLayoutControl1.Controls.Add(Me.BCheckEditPrinoRelAutomatNovyDoklad)
      Me.BLayoutControl1.Controls.Add(Me.BCheckEditZachovatPrazdneRiadky)
      Me.BLayoutControl1.Controls.Add(Me.BCheckEditPodpisovatPDF)
      Me.BLayoutControl1.Controls.Add(Me.BCheckEditPrinoRelAutomat)
      Me.BLayoutControl1.Controls.Add(Me.BTextEditPrinoRelSablonaID)
      Me.BLayoutControl1.Controls.Add(Me.BTextEditPrinoRelHeslo)
      Me.BLayoutControl1.Controls.Add(Me.BTextEditPrinoRelMeno)
      Me.BLayoutControl1.Controls.Add(Me.BTextEditPrinoRelUrl)
      Me.BLayoutControl1.Controls.Add(Me.BTextEditDisigExeCesta)
      Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditTlaciarne)
      Me.BLayoutControl1.Controls.Add(Me.BButtonEditPriecinokSign)
      Me.BLayoutControl1.Controls.Add(Me.BCheckEditStaraTlacVtz)
      Me.BLayoutControl1.Controls.Add(Me.BCheckEditStaraTlacCRM)
      Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeotvarajEmailHromadne)
      Me.BLayoutControl1.Controls.Add(Me.BCheckEditOtvoritPoExp)
      Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonVybObrPath)
      Me.BLayoutControl1.Controls.Add(Me.BTextEditPathExpRpt)
      Me.BLayoutControl1.Controls.Add(Me.BButtonEditDisigPriecinokPodpisane)
      Me.BLayoutControl1.Controls.Add(Me.BButtonEditDisigPriecinokNepodpisane)
      Me.BLayoutControl1.Controls.Add(Me.BButtonEditCesta)
      Me.BLayoutControl1.Controls.Add(Me.BTextEditHeslo)
      resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
      Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem5})
      Me.BLayoutControl1.Name = "BLayoutControl1"
      Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1147, 141, 495, 449)
      Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
      Me.BLayoutControl1.Root = Me.LayoutControlGroup1
      Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
      '
      'BMemoEditPrinoRelTextGenerovanehoMailu
      '
      resources.ApplyResources(Me.BMemoEditPrinoRelTextGenerovanehoMailu, "BMemoEditPrinoRelTextGenerovanehoMailu")
      Me.BMemoEditPrinoRelTextGenerovanehoMailu.Name = "BMemoEditPrinoRelTextGenerovanehoMailu"
      Me.BMemoEditPrinoRelTextGenerovanehoMailu.NoUpAndDown = False
      Me.BMemoEditPrinoRelTextGenerovanehoMailu.StyleController = Me.BLayoutControl1
      '
      'BCheckEditNaPDFZobrazitUdajeZCertifikatu
      '
      Me.BCheckEditNaPDFZobrazitUdajeZCertifikatu.AllowDrop = True
      Me.BCheckEditNaPDFZobrazitUdajeZCertifikatu.EnterIndex = 0
      Me.BCheckEditNaPDFZobrazitUdajeZCertifikatu.EnterStop = False
      Me.BCheckEditNaPDFZobrazitUdajeZCertifikatu.HodnotaAutomatickyPamatat = True
      resources.ApplyResources(Me.BCheckEditNaPDFZobrazitUdajeZCertifikatu, "BCheckEditNaPDFZobrazitUdajeZCertifikatu")
      Me.BCheckEditNaPDFZobrazitUdajeZCertifikatu.Name = "BCheckEditNaPDFZobrazitUdajeZCertifikatu"
      Me.BCheckEditNaPDFZobrazitUdajeZCertifikatu.Properties.Caption = resources.GetString("BCheckEditNaPDFZobrazitUdajeZCertifikatu.Properties.Caption")
      Me.BCheckEditNaPDFZobrazitUdajeZCertifikatu.StyleController = Me.BLayoutControl1
      '
      'BCheckEditVypnutPodsvietenieWacom
      '
      Me.BCheckEditVypnutPodsvietenieWacom.EnterIndex = 0
      Me.BCheckEditVypnutPodsvietenieWacom.EnterStop = False
      Me.BCheckEditVypnutPodsvietenieWacom.HodnotaAutomatickyPamatat = True
      resources.ApplyResources(Me.BCheckEditVypnutPodsvietenieWacom, "BCheckEditVypnutPodsvietenieWacom")
      Me.BCheckEditVypnutPodsvietenieWacom.Name = "BCheckEditVypnutPodsvietenieWacom"
      Me.BCheckEditVypnutPodsvietenieWacom.Properties.Caption = resources.GetString("BCheckEditVypnutPodsvietenieWacom.Properties.Caption")
      Me.BCheckEditVypnutPodsvietenieWacom.StyleController = Me.BLayoutControl1
      '
      'BSimpleButtonKonvertovatVlastneRepx
      '
      Me.BSimpleButtonKonvertovatVlastneRepx.EnterIndex = 0
      Me.BSimpleButtonKonvertovatVlastneRepx.EnterMoveNextControl = False
      Me.BSimpleButtonKonvertovatVlastneRepx.EnterStop = False
      resources.ApplyResources(Me.BSimpleButtonKonvertovatVlastneRepx, "BSimpleButtonKonvertovatVlastneRepx")
      Me.BSimpleButtonKonvertovatVlastneRepx.Name = "BSimpleButtonKonvertovatVlastneRepx"
      Me.BSimpleButtonKonvertovatVlastneRepx.PaintDisabledAsEnabled = False
      Me.BSimpleButtonKonvertovatVlastneRepx.StyleController = Me.BLayoutControl1
      '
      'BSimpleButtonRegistrujDllWacom
      '
      Me.BSimpleButtonRegistrujDllWacom.EnterIndex = 0
      Me.BSimpleButtonRegistrujDllWacom.EnterMoveNextControl = False
      Me.BSimpleButtonRegistrujDllWacom.EnterStop = False
      resources.ApplyResources(Me.BSimpleButtonRegistrujDllWacom, "BSimpleButtonRegistrujDllWacom")
      Me.BSimpleButtonRegistrujDllWacom.Name = "BSimpleButtonRegistrujDllWacom"
      Me.BSimpleButtonRegistrujDllWacom.PaintDisabledAsEnabled = False
      Me.BSimpleButtonRegistrujDllWacom.StyleController = Me.BLayoutControl1
      '
      'SimpleButtonKontrolaWacom
      '
      Me.SimpleButtonKontrolaWacom.EnterIndex = 0
      Me.SimpleButtonKontrolaWacom.EnterMoveNextControl = False
      Me.SimpleButtonKontrolaWacom.EnterStop = False
      resources.ApplyResources(Me.SimpleButtonKontrolaWacom, "SimpleButtonKontrolaWacom")
      Me.SimpleButtonKontrolaWacom.Name = "SimpleButtonKontrolaWacom"
      Me.SimpleButtonKontrolaWacom.PaintDisabledAsEnabled = False
      Me.SimpleButtonKontrolaWacom.StyleController = Me.BLayoutControl1
      '
      'BCheckEditPovolPodpisovanieWacom
      '
      Me.BCheckEditPovolPodpisovanieWacom.EnterIndex = 0
      Me.BCheckEditPovolPodpisovanieWacom.EnterStop = False
      Me.BCheckEditPovolPodpisovanieWacom.HodnotaAutomatickyPamatat = True
      resources.ApplyResources(Me.BCheckEditPovolPodpisovanieWacom, "BCheckEditPovolPodpisovanieWacom")
      Me.BCheckEditPovolPodpisovanieWacom.Name = "BCheckEditPovolPodpisovanieWacom"
      Me.BCheckEditPovolPodpisovanieWacom.Properties.Caption = resources.GetString("BCheckEditPovolPodpisovanieWacom.Properties.Caption")
      Me.BCheckEditPovolPodpisovanieWacom.StyleController = Me.BLayoutControl1
      '
      'BCheckEditPrinoRelAutomatNovyDoklad
      '
      Me.BCheckEditPrinoRelAutomatNovyDoklad.EnterIndex = 0
      Me.BCheckEditPrinoRelAutomatNovyDoklad.EnterStop = False
      Me.BCheckEditPrinoRelAutomatNovyDoklad.HodnotaAutomatickyPamatat = False
      resources.ApplyResources(Me.BCheckEditPrinoRelAutomatNovyDoklad, "BCheckEditPrinoRelAutomatNovyDoklad")
      Me.BCheckEditPrinoRelAutomatNovyDoklad.Name = "BCheckEditPrinoRelAutomatNovyDoklad"
      Me.BCheckEditPrinoRelAutomatNovyDoklad.Properties.Caption = resources.GetString("BCheckEditPrinoRelAutomatNovyDoklad.Properties.Caption")
      Me.BCheckEditPrinoRelAutomatNovyDoklad.StyleController = Me.BLayoutControl1
      '
      'BCheckEditZachovatPrazdneRiadky
      '
      Me.BCheckEditZachovatPrazdneRiadky.EnterIndex = 0
      Me.BCheckEditZachovatPrazdneRiadky.EnterStop = False
      Me.BCheckEditZachovatPrazdneRiadky.HodnotaAutomatickyPamatat = False
      resources.ApplyResources(Me.BCheckEditZachovatPrazdneRiadky, "BCheckEditZachovatPrazdneRiadky")
      Me.BCheckEditZachovatPrazdneRiadky.Name = "BCheckEditZachovatPrazdneRiadky"
      Me.BCheckEditZachovatPrazdneRiadky.Properties.Caption = resources.GetString("BCheckEditZachovatPrazdneRiadky.Properties.Caption")
      Me.BCheckEditZachovatPrazdneRiadky.StyleController = Me.BLayoutControl1
      '
      'BCheckEditPodpisovatPDF
      '
      Me.BCheckEditPodpisovatPDF.EnterIndex = 0
      Me.BCheckEditPodpisovatPDF.EnterStop = False
      Me.BCheckEditPodpisovatPDF.HodnotaAutomatickyPamatat = False
      resources.ApplyResources(Me.BCheckEditPodpisovatPDF, "BCheckEditPodpisovatPDF")
      Me.BCheckEditPodpisovatPDF.Name = "BCheckEditPodpisovatPDF"
      Me.BCheckEditPodpisovatPDF.Properties.Caption = resources.GetString("BCheckEditPodpisovatPDF.Properties.Caption")
      Me.BCheckEditPodpisovatPDF.StyleController = Me.BLayoutControl1
      '
      'BCheckEditPrinoRelAutomat
      '
      Me.BCheckEditPrinoRelAutomat.EnterIndex = 0
      Me.BCheckEditPrinoRelAutomat.EnterStop = False
      Me.BCheckEditPrinoRelAutomat.HodnotaAutomatickyPamatat = False
      resources.ApplyResources(Me.BCheckEditPrinoRelAutomat, "BCheckEditPrinoRelAutomat")
      Me.BCheckEditPrinoRelAutomat.Name = "BCheckEditPrinoRelAutomat"
      Me.BCheckEditPrinoRelAutomat.Properties.Caption = resources.GetString("BCheckEditPrinoRelAutomat.Properties.Caption")
      Me.BCheckEditPrinoRelAutomat.StyleController = Me.BLayoutControl1
      '
      'BTextEditPrinoRelSablonaID
      '
      Me.BTextEditPrinoRelSablonaID.EnterIndex = 0
      Me.BTextEditPrinoRelSablonaID.EnterStop = False
      Me.BTextEditPrinoRelSablonaID.HodnotaAutomatickyPamatat = False
      resources.ApplyResources(Me.BTextEditPrinoRelSablonaID, "BTextEditPrinoRelSablonaID")
      Me.BTextEditPrinoRelSablonaID.Name = "BTextEditPrinoRelSablonaID"
      Me.BTextEditPrinoRelSablonaID.NoUpAndDown = True
      Me.BTextEditPrinoRelSablonaID.ReadOnlyKeepNormalColors = True
      Me.BTextEditPrinoRelSablonaID.StyleController = Me.BLayoutControl1
      '
      'BTextEditPrinoRelHeslo
      '
      Me.BTextEditPrinoRelHeslo.EnterIndex = 0
      Me.BTextEditPrinoRelHeslo.EnterStop = False
      Me.BTextEditPrinoRelHeslo.HodnotaAutomatickyPamatat = False
      resources.ApplyResources(Me.BTextEditPrinoRelHeslo, "BTextEditPrinoRelHeslo")
      Me.BTextEditPrinoRelHeslo.Name = "BTextEditPrinoRelHeslo"
      Me.BTextEditPrinoRelHeslo.NoUpAndDown = True
      Me.BTextEditPrinoRelHeslo.Properties.UseSystemPasswordChar = True
      Me.BTextEditPrinoRelHeslo.ReadOnlyKeepNormalColors = True
      Me.BTextEditPrinoRelHeslo.StyleController = Me.BLayoutControl1
      '
      'BTextEditPrinoRelMeno
      '
      Me.BTextEditPrinoRelMeno.EnterIndex = 0
      Me.BTextEditPrinoRelMeno.EnterStop = False
      Me.BTextEditPrinoRelMeno.HodnotaAutomatickyPamatat = False
      resources.ApplyResources(Me.BTextEditPrinoRelMeno, "BTextEditPrinoRelMeno")
      Me.BTextEditPrinoRelMeno.Name = "BTextEditPrinoRelMeno"
      Me.BTextEditPrinoRelMeno.NoUpAndDown = True
      Me.BTextEditPrinoRelMeno.ReadOnlyKeepNormalColors = True
      Me.BTextEditPrinoRelMeno.StyleController = Me.BLayoutControl1
      '
      'BTextEditPrinoRelUrl
      '
      Me.BTextEditPrinoRelUrl.EnterIndex = 0
      Me.BTextEditPrinoRelUrl.EnterStop = False
      Me.BTextEditPrinoRelUrl.HodnotaAutomatickyPamatat = False
      resources.ApplyResources(Me.BTextEditPrinoRelUrl, "BTextEditPrinoRelUrl")
      Me.BTextEditPrinoRelUrl.Name = "BTextEditPrinoRelUrl"
      Me.BTextEditPrinoRelUrl.NoUpAndDown = True
      Me.BTextEditPrinoRelUrl.ReadOnlyKeepNormalColors = True
      Me.BTextEditPrinoRelUrl.StyleController = Me.BLayoutControl1
      '
      'BTextEditDisigExeCesta
      '
      Me.BTextEditDisigExeCesta.EnterIndex = 0
      Me.BTextEditDisigExeCesta.EnterStop = False
      Me.BTextEditDisigExeCesta.HodnotaAutomatickyPamatat = False
      resources.ApplyResources(Me.BTextEditDisigExeCesta, "BTextEditDisigExeCesta")
      Me.BTextEditDisigExeCesta.Name = "BTextEditDisigExeCesta"
      Me.BTextEditDisigExeCesta.NoUpAndDown = True
      Me.BTextEditDisigExeCesta.ReadOnlyKeepNormalColors = True
      Me.BTextEditDisigExeCesta.StyleController = Me.BLayoutControl1
      '
      'BComboBoxEditTlaciarne
      '
      Me.BComboBoxEditTlaciarne.EnterIndex = 0
      Me.BComboBoxEditTlaciarne.EnterStop = False
      Me.BComboBoxEditTlaciarne.HodnotaAutomatickyPamatat = False
      resources.ApplyResources(Me.BComboBoxEditTlaciarne, "BComboBoxEditTlaciarne")
      Me.BComboBoxEditTlaciarne.Name = "BComboBoxEditTlaciarne"
      Me.BComboBoxEditTlaciarne.NoUpAndDown = False
      Me.BComboBoxEditTlaciarne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditTlaciarne.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
      Me.BComboBoxEditTlaciarne.StyleController = Me.BLayoutControl1
      '
      'BButtonEditPriecinokSign
      '
      Me.BButtonEditPriecinokSign.EnterIndex = 0
      Me.BButtonEditPriecinokSign.EnterStop = False
      Me.BButtonEditPriecinokSign.HodnotaAutomatickyPamatat = False
      resources.ApplyResources(Me.BButtonEditPriecinokSign, "BButtonEditPriecinokSign")
      Me.BButtonEditPriecinokSign.Name = "BButtonEditPriecinokSign"
      Me.BButtonEditPriecinokSign.NoUpAndDown = True
      Me.BButtonEditPriecinokSign.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
      Me.BButtonEditPriecinokSign.StyleController = Me.BLayoutControl1
      '
      'BCheckEditStaraTlacVtz
      '
      Me.BCheckEditStaraTlacVtz.EnterIndex = 0
      Me.BCheckEditStaraTlacVtz.EnterStop = False
      Me.BCheckEditStaraTlacVtz.HodnotaAutomatickyPamatat = False
      resources.ApplyResources(Me.BCheckEditStaraTlacVtz, "BCheckEditStaraTlacVtz")
      Me.BCheckEditStaraTlacVtz.Name = "BCheckEditStaraTlacVtz"
      Me.BCheckEditStaraTlacVtz.Properties.Caption = resources.GetString("BCheckEditStaraTlacVtz.Properties.Caption")
      Me.BCheckEditStaraTlacVtz.StyleController = Me.BLayoutControl1
      '
      'BCheckEditStaraTlacCRM
      '
      Me.BCheckEditStaraTlacCRM.EnterIndex = 0
      Me.BCheckEditStaraTlacCRM.EnterStop = False
      Me.BCheckEditStaraTlacCRM.HodnotaAutomatickyPamatat = False
      resources.ApplyResources(Me.BCheckEditStaraTlacCRM, "BCheckEditStaraTlacCRM")
      Me.BCheckEditStaraTlacCRM.Name = "BCheckEditStaraTlacCRM"
      Me.BCheckEditStaraTlacCRM.Properties.Caption = resources.GetString("BCheckEditStaraTlacCRM.Properties.Caption")
      Me.BCheckEditStaraTlacCRM.StyleController = Me.BLayoutControl1
      '
      'BCheckEditNeotvarajEmailHromadne
      '
      Me.BCheckEditNeotvarajEmailHromadne.EnterIndex = 0
      Me.BCheckEditNeotvarajEmailHromadne.EnterStop = False
      Me.BCheckEditNeotvarajEmailHromadne.HodnotaAutomatickyPamatat = False
      resources.ApplyResources(Me.BCheckEditNeotvarajEmailHromadne, "BCheckEditNeotvarajEmailHromadne")
      Me.BCheckEditNeotvarajEmailHromadne.Name = "BCheckEditNeotvarajEmailHromadne"
      Me.BCheckEditNeotvarajEmailHromadne.Properties.Caption = resources.GetString("BCheckEditNeotvarajEmailHromadne.Properties.Caption")
      Me.BCheckEditNeotvarajEmailHromadne.StyleController = Me.BLayoutControl1
      '
      'BCheckEditOtvoritPoExp
      '
      Me.BCheckEditOtvoritPoExp.EnterIndex = 0
      Me.BCheckEditOtvoritPoExp.EnterStop = False
      Me.BCheckEditOtvoritPoExp.HodnotaAutomatickyPamatat = False
      resources.ApplyResources(Me.BCheckEditOtvoritPoExp, "BCheckEditOtvoritPoExp")
      Me.BCheckEditOtvoritPoExp.Name = "BCheckEditOtvoritPoExp"
      Me.BCheckEditOtvoritPoExp.Properties.Caption = resources.GetString("BCheckEditOtvoritPoExp.Properties.Caption")
      Me.BCheckEditOtvoritPoExp.StyleController = Me.BLayoutControl1
      '
      'BSimpleButtonVybObrPath
      '
      Me.BSimpleButtonVybObrPath.EnterIndex = 0
      Me.BSimpleButtonVybObrPath.EnterMoveNextControl = False
      Me.BSimpleButtonVybObrPath.EnterStop = False
      resources.ApplyResources(Me.BSimpleButtonVybObrPath, "BSimpleButtonVybObrPath")
      Me.BSimpleButtonVybObrPath.Name = "BSimpleButtonVybObrPath"
      Me.BSimpleButtonVybObrPath.PaintDisabledAsEnabled = False
      Me.BSimpleButtonVybObrPath.StyleController = Me.BLayoutControl1
      '
      'BTextEditPathExpRpt
      '
      Me.BTextEditPathExpRpt.EnterIndex = 0
      Me.BTextEditPathExpRpt.EnterMoveNextControl = True
      Me.BTextEditPathExpRpt.EnterStop = False
      Me.BTextEditPathExpRpt.HodnotaAutomatickyPamatat = False
      resources.ApplyResources(Me.BTextEditPathExpRpt, "BTextEditPathExpRpt")
      Me.BTextEditPathExpRpt.Name = "BTextEditPathExpRpt"
      Me.BTextEditPathExpRpt.NoUpAndDown = True
      Me.BTextEditPathExpRpt.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
      Me.BTextEditPathExpRpt.Properties.AppearanceDisabled.Options.UseForeColor = True
      Me.BTextEditPathExpRpt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditPathExpRpt.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
      Me.BTextEditPathExpRpt.Properties.ReadOnly = True
      Me.BTextEditPathExpRpt.StyleController = Me.BLayoutControl1
      Me.BTextEditPathExpRpt.TabStop = False
      '
      'BButtonEditDisigPriecinokPodpisane
      '
      Me.BButtonEditDisigPriecinokPodpisane.EnterIndex = 0
      Me.BButtonEditDisigPriecinokPodpisane.EnterStop = False
      Me.BButtonEditDisigPriecinokPodpisane.HodnotaAutomatickyPamatat = False
      resources.ApplyResources(Me.BButtonEditDisigPriecinokPodpisane, "BButtonEditDisigPriecinokPodpisane")
      Me.BButtonEditDisigPriecinokPodpisane.Name = "BButtonEditDisigPriecinokPodpisane"
      Me.BButtonEditDisigPriecinokPodpisane.NoUpAndDown = True
      Me.BButtonEditDisigPriecinokPodpisane.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
      Me.BButtonEditDisigPriecinokPodpisane.StyleController = Me.BLayoutControl1
      '
      'BButtonEditDisigPriecinokNepodpisane
      '
      Me.BButtonEditDisigPriecinokNepodpisane.EnterIndex = 0
      Me.BButtonEditDisigPriecinokNepodpisane.EnterStop = False
      Me.BButtonEditDisigPriecinokNepodpisane.HodnotaAutomatickyPamatat = False
      resources.ApplyResources(Me.BButtonEditDisigPriecinokNepodpisane, "BButtonEditDisigPriecinokNepodpisane")
      Me.BButtonEditDisigPriecinokNepodpisane.Name = "BButtonEditDisigPriecinokNepodpisane"
      Me.BButtonEditDisigPriecinokNepodpisane.NoUpAndDown = True
      Me.BButtonEditDisigPriecinokNepodpisane.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
      Me.BButtonEditDisigPriecinokNepodpisane.StyleController = Me.BLayoutControl1
      '
      'BButtonEditCesta
      '
      Me.BButtonEditCesta.EnterIndex = 0
      Me.BButtonEditCesta.EnterStop = False
      Me.BButtonEditCesta.HodnotaAutomatickyPamatat = False
      resources.ApplyResources(Me.BButtonEditCesta, "BButtonEditCesta")
      Me.BButtonEditCesta.Name = "BButtonEditCesta"
      Me.BButtonEditCesta.NoUpAndDown = True
      Me.BButtonEditCesta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
      Me.BButtonEditCesta.StyleController = Me.BLayoutControl1
      '
      'BTextEditHeslo
      '
      Me.BTextEditHeslo.EnterIndex = 0
      Me.BTextEditHeslo.EnterStop = False
      Me.BTextEditHeslo.HodnotaAutomatickyPamatat = False
      resources.ApplyResources(Me.BTextEditHeslo, "BTextEditHeslo")
      Me.BTextEditHeslo.Name = "BTextEditHeslo"
      Me.BTextEditHeslo.NoUpAndDown = True
      Me.BTextEditHeslo.ReadOnlyKeepNormalColors = True
      Me.BTextEditHeslo.StyleController = Me.BLayoutControl1
      '
      'LayoutControlItem6
      '
      Me.LayoutControlItem6.Control = Me.BCheckEditStaraTlacVtz
      resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
      Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 159)
      Me.LayoutControlItem6.Name = "LayoutControlItem6"
      Me.LayoutControlItem6.Size = New System.Drawing.Size(476, 24)
      Me.LayoutControlItem6.TextVisible = False
      '
      'LayoutControlItem5
      '
      Me.LayoutControlItem5.Control = Me.BCheckEditStaraTlacCRM
      resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
      Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 135)
      Me.LayoutControlItem5.Name = "LayoutControlItem5"
      Me.LayoutControlItem5.Size = New System.Drawing.Size(476, 24)
      Me.LayoutControlItem5.TextVisible = False
      '
      'LayoutControlGroup1
      '
      resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
      Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
      Me.LayoutControlGroup1.GroupBordersVisible = False
      Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.LayoutControlItem4, Me.LayoutControlItem1, Me.SimpleLabelItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.SimpleLabelItem3, Me.EmptySpaceItem4, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BEmptySpaceItem1, Me.SimpleLabelItemDisig, Me.BLayoutControlItemCielovePdf, Me.BLayoutControlItemZdrojovePdf, Me.BLayoutControlItemDisigExe, Me.EmptySpaceItem5, Me.SimpleLabelItemPrinoRel, Me.BLayoutControlItemPrinoRelMeno, Me.BLayoutControlItemPrinoRelHeslo, Me.BLayoutControlItemPrinoRelUrl, Me.EmptySpaceItem6, Me.BLayoutControlItemPrinoRelSablonaID, Me.SimpleLabelItem4, Me.BLayoutControlItem3, Me.BLayoutControlItemCestaCertifikat, Me.BLayoutControlItemHeslo, Me.BLayoutControlItem4, Me.EmptySpaceItem7, Me.BLayoutControlItemPrinoRelAutomat, Me.BLayoutControlItemPrinoRelAutomatNovyDoklad, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.SimpleLabelWacom, Me.BLayoutControlItemRegistraciaWacom, Me.EmptySpaceItem3, Me.BLayoutControlItem7, Me.EmptySpaceItem8, Me.BLayoutControlItemVypnutPodsvietenieWacom, Me.BLayoutControlItemNaPDFZobrazitUdajeZCertifikatu, Me.layPrinoRelTextGenerovanehoMailu, Me.labelPrinoRelTextGenMailu, Me.labelPrinoRelGenDlMailInfoPart2})
      Me.LayoutControlGroup1.Name = "Root"
      Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
      Me.LayoutControlGroup1.Size = New System.Drawing.Size(640, 742)
      Me.LayoutControlGroup1.TextVisible = False
      '
      'EmptySpaceItem2
      '
      resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
      Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 606)
      Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
      Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
      Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
      Me.EmptySpaceItem2.Size = New System.Drawing.Size(620, 10)
      Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
      '
      'LayoutControlItem4
      '
      Me.LayoutControlItem4.Control = Me.BCheckEditOtvoritPoExp
      Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 43)
      Me.LayoutControlItem4.Name = "LayoutControlItem4"
      Me.LayoutControlItem4.Size = New System.Drawing.Size(620, 24)
      Me.LayoutControlItem4.TextVisible = False
      '
      'LayoutControlItem1
      '
      Me.LayoutControlItem1.Control = Me.BCheckEditNeotvarajEmailHromadne
      Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 67)
      Me.LayoutControlItem1.Name = "LayoutControlItem1"
      Me.LayoutControlItem1.Size = New System.Drawing.Size(620, 24)
      Me.LayoutControlItem1.TextVisible = False
      '
      'SimpleLabelItem1
      '
      Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
      Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
      Me.SimpleLabelItem1.Size = New System.Drawing.Size(620, 17)
      resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
      Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
      Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(291, 13)
      '
      'LayoutControlItem2
      '
      Me.LayoutControlItem2.Control = Me.BTextEditPathExpRpt
      resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
      Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 17)
      Me.LayoutControlItem2.Name = "LayoutControlItem2"
      Me.LayoutControlItem2.Size = New System.Drawing.Size(597, 26)
      Me.LayoutControlItem2.TextVisible = False
      '
      'LayoutControlItem3
      '
      Me.LayoutControlItem3.Control = Me.BSimpleButtonVybObrPath
      resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
      Me.LayoutControlItem3.Location = New System.Drawing.Point(597, 17)
      Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(23, 26)
      Me.LayoutControlItem3.MinSize = New System.Drawing.Size(23, 26)
      Me.LayoutControlItem3.Name = "LayoutControlItem3"
      Me.LayoutControlItem3.Size = New System.Drawing.Size(23, 26)
      Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
      Me.LayoutControlItem3.TextVisible = False
      '
      'EmptySpaceItem1
      '
      Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 115)
      Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
      Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
      Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
      Me.EmptySpaceItem1.Size = New System.Drawing.Size(620, 10)
      Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
      '
      'SimpleLabelItem3
      '
      Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
      Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
      resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
      Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 224)
      Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
      Me.SimpleLabelItem3.Size = New System.Drawing.Size(620, 17)
      Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
      Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(244, 13)
      '
      'EmptySpaceItem4
      '
      Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 214)
      Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
      Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
      Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
      Me.EmptySpaceItem4.Size = New System.Drawing.Size(620, 10)
      Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
      '
      'BLayoutControlItem1
      '
      Me.BLayoutControlItem1.Control = Me.BButtonEditPriecinokSign
      Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 241)
      Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
      Me.BLayoutControlItem1.Size = New System.Drawing.Size(620, 24)
      resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
      Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
      Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(185, 20)
      Me.BLayoutControlItem1.TextToControlDistance = 5
      '
      'BLayoutControlItem2
      '
      Me.BLayoutControlItem2.Control = Me.BComboBoxEditTlaciarne
      Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 265)
      Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
      Me.BLayoutControlItem2.Size = New System.Drawing.Size(620, 24)
      resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
      Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
      Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(185, 20)
      Me.BLayoutControlItem2.TextToControlDistance = 5
      '
      'BEmptySpaceItem1
      '
      Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 289)
      Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
      Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
      Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
      Me.BEmptySpaceItem1.Size = New System.Drawing.Size(620, 10)
      Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
      '
      'SimpleLabelItemDisig
      '
      Me.SimpleLabelItemDisig.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemDisig.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
      Me.SimpleLabelItemDisig.AppearanceItemCaption.Options.UseFont = True
      Me.SimpleLabelItemDisig.Location = New System.Drawing.Point(0, 299)
      Me.SimpleLabelItemDisig.Name = "SimpleLabelItemDisig"
      Me.SimpleLabelItemDisig.Size = New System.Drawing.Size(620, 17)
      resources.ApplyResources(Me.SimpleLabelItemDisig, "SimpleLabelItemDisig")
      Me.SimpleLabelItemDisig.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
      Me.SimpleLabelItemDisig.TextSize = New System.Drawing.Size(217, 13)
      '
      'BLayoutControlItemCielovePdf
      '
      Me.BLayoutControlItemCielovePdf.Control = Me.BButtonEditDisigPriecinokPodpisane
      resources.ApplyResources(Me.BLayoutControlItemCielovePdf, "BLayoutControlItemCielovePdf")
      Me.BLayoutControlItemCielovePdf.Location = New System.Drawing.Point(0, 364)
      Me.BLayoutControlItemCielovePdf.Name = "BLayoutControlItemCielovePdf"
      Me.BLayoutControlItemCielovePdf.Size = New System.Drawing.Size(620, 24)
      Me.BLayoutControlItemCielovePdf.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
      Me.BLayoutControlItemCielovePdf.TextSize = New System.Drawing.Size(185, 20)
      Me.BLayoutControlItemCielovePdf.TextToControlDistance = 5
      '
      'BLayoutControlItemZdrojovePdf
      '
      Me.BLayoutControlItemZdrojovePdf.Control = Me.BButtonEditDisigPriecinokNepodpisane
      resources.ApplyResources(Me.BLayoutControlItemZdrojovePdf, "BLayoutControlItemZdrojovePdf")
      Me.BLayoutControlItemZdrojovePdf.Location = New System.Drawing.Point(0, 340)
      Me.BLayoutControlItemZdrojovePdf.Name = "BLayoutControlItemZdrojovePdf"
      Me.BLayoutControlItemZdrojovePdf.Size = New System.Drawing.Size(620, 24)
      Me.BLayoutControlItemZdrojovePdf.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
      Me.BLayoutControlItemZdrojovePdf.TextSize = New System.Drawing.Size(185, 20)
      Me.BLayoutControlItemZdrojovePdf.TextToControlDistance = 5
      '
      'BLayoutControlItemDisigExe
      '
      Me.BLayoutControlItemDisigExe.Control = Me.BTextEditDisigExeCesta
      Me.BLayoutControlItemDisigExe.Location = New System.Drawing.Point(0, 316)
      Me.BLayoutControlItemDisigExe.Name = "BLayoutControlItemDisigExe"
      Me.BLayoutControlItemDisigExe.Size = New System.Drawing.Size(620, 24)
      resources.ApplyResources(Me.BLayoutControlItemDisigExe, "BLayoutControlItemDisigExe")
      Me.BLayoutControlItemDisigExe.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
      Me.BLayoutControlItemDisigExe.TextSize = New System.Drawing.Size(185, 20)
      Me.BLayoutControlItemDisigExe.TextToControlDistance = 5
      '
      'EmptySpaceItem5
      '
      Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 388)
      Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
      Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
      Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
      Me.EmptySpaceItem5.Size = New System.Drawing.Size(620, 10)
      Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
      '
      'SimpleLabelItemPrinoRel
      '
      Me.SimpleLabelItemPrinoRel.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPrinoRel.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
      Me.SimpleLabelItemPrinoRel.AppearanceItemCaption.Options.UseFont = True
      Me.SimpleLabelItemPrinoRel.Location = New System.Drawing.Point(0, 398)
      Me.SimpleLabelItemPrinoRel.Name = "SimpleLabelItemPrinoRel"
      Me.SimpleLabelItemPrinoRel.Size = New System.Drawing.Size(620, 17)
      resources.ApplyResources(Me.SimpleLabelItemPrinoRel, "SimpleLabelItemPrinoRel")
      Me.SimpleLabelItemPrinoRel.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
      Me.SimpleLabelItemPrinoRel.TextSize = New System.Drawing.Size(244, 13)
      '
      'BLayoutControlItemPrinoRelMeno
      '
      Me.BLayoutControlItemPrinoRelMeno.Control = Me.BTextEditPrinoRelMeno
      Me.BLayoutControlItemPrinoRelMeno.Location = New System.Drawing.Point(0, 439)
      Me.BLayoutControlItemPrinoRelMeno.Name = "BLayoutControlItemPrinoRelMeno"
      Me.BLayoutControlItemPrinoRelMeno.Size = New System.Drawing.Size(301, 24)
      resources.ApplyResources(Me.BLayoutControlItemPrinoRelMeno, "BLayoutControlItemPrinoRelMeno")
      Me.BLayoutControlItemPrinoRelMeno.TextSize = New System.Drawing.Size(109, 13)
      '
      'BLayoutControlItemPrinoRelHeslo
      '
      Me.BLayoutControlItemPrinoRelHeslo.Control = Me.BTextEditPrinoRelHeslo
      Me.BLayoutControlItemPrinoRelHeslo.Location = New System.Drawing.Point(311, 439)
      Me.BLayoutControlItemPrinoRelHeslo.Name = "BLayoutControlItemPrinoRelHeslo"
      Me.BLayoutControlItemPrinoRelHeslo.Size = New System.Drawing.Size(309, 24)
      resources.ApplyResources(Me.BLayoutControlItemPrinoRelHeslo, "BLayoutControlItemPrinoRelHeslo")
      Me.BLayoutControlItemPrinoRelHeslo.TextSize = New System.Drawing.Size(109, 13)
      '
      'BLayoutControlItemPrinoRelUrl
      '
      Me.BLayoutControlItemPrinoRelUrl.Control = Me.BTextEditPrinoRelUrl
      Me.BLayoutControlItemPrinoRelUrl.Location = New System.Drawing.Point(0, 415)
      Me.BLayoutControlItemPrinoRelUrl.Name = "BLayoutControlItemPrinoRelUrl"
      Me.BLayoutControlItemPrinoRelUrl.Size = New System.Drawing.Size(620, 24)
      resources.ApplyResources(Me.BLayoutControlItemPrinoRelUrl, "BLayoutControlItemPrinoRelUrl")
      Me.BLayoutControlItemPrinoRelUrl.TextSize = New System.Drawing.Size(109, 13)
      '
      'EmptySpaceItem6
      '
      Me.EmptySpaceItem6.Location = New System.Drawing.Point(301, 439)
      Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
      Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
      Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
      Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 72)
      Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
      '
      'BLayoutControlItemPrinoRelSablonaID
      '
      Me.BLayoutControlItemPrinoRelSablonaID.Control = Me.BTextEditPrinoRelSablonaID
      Me.BLayoutControlItemPrinoRelSablonaID.Location = New System.Drawing.Point(0, 463)
      Me.BLayoutControlItemPrinoRelSablonaID.Name = "BLayoutControlItemPrinoRelSablonaID"
      Me.BLayoutControlItemPrinoRelSablonaID.Size = New System.Drawing.Size(301, 24)
      resources.ApplyResources(Me.BLayoutControlItemPrinoRelSablonaID, "BLayoutControlItemPrinoRelSablonaID")
      Me.BLayoutControlItemPrinoRelSablonaID.TextSize = New System.Drawing.Size(109, 13)
      '
      'SimpleLabelItem4
      '
      Me.SimpleLabelItem4.AppearanceItemCaption.Font = CType(resources.GetObject("SimpleLabelItem4.AppearanceItemCaption.Font"), System.Drawing.Font)
      Me.SimpleLabelItem4.AppearanceItemCaption.Options.UseFont = True
      Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 125)
      Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
      Me.SimpleLabelItem4.Size = New System.Drawing.Size(620, 17)
      resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
      Me.SimpleLabelItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
      Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(238, 13)
      '
      'BLayoutControlItem3
      '
      Me.BLayoutControlItem3.Control = Me.BCheckEditPodpisovatPDF
      Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 142)
      Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
      Me.BLayoutControlItem3.Size = New System.Drawing.Size(309, 24)
      Me.BLayoutControlItem3.TextVisible = False
      '
      'BLayoutControlItemCestaCertifikat
      '
      Me.BLayoutControlItemCestaCertifikat.Control = Me.BButtonEditCesta
      resources.ApplyResources(Me.BLayoutControlItemCestaCertifikat, "BLayoutControlItemCestaCertifikat")
      Me.BLayoutControlItemCestaCertifikat.Location = New System.Drawing.Point(0, 166)
      Me.BLayoutControlItemCestaCertifikat.Name = "BLayoutControlItemCestaCertifikat"
      Me.BLayoutControlItemCestaCertifikat.Size = New System.Drawing.Size(620, 24)
      Me.BLayoutControlItemCestaCertifikat.TextSize = New System.Drawing.Size(109, 13)
      '
      'BLayoutControlItemHeslo
      '
      Me.BLayoutControlItemHeslo.Control = Me.BTextEditHeslo
      resources.ApplyResources(Me.BLayoutControlItemHeslo, "BLayoutControlItemHeslo")
      Me.BLayoutControlItemHeslo.Location = New System.Drawing.Point(0, 190)
      Me.BLayoutControlItemHeslo.Name = "BLayoutControlItemHeslo"
      Me.BLayoutControlItemHeslo.Size = New System.Drawing.Size(620, 24)
      Me.BLayoutControlItemHeslo.TextSize = New System.Drawing.Size(109, 13)
      '
      'BLayoutControlItem4
      '
      Me.BLayoutControlItem4.Control = Me.BCheckEditZachovatPrazdneRiadky
      Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 91)
      Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
      Me.BLayoutControlItem4.Size = New System.Drawing.Size(620, 24)
      Me.BLayoutControlItem4.TextVisible = False
      '
      'EmptySpaceItem7
      '
      Me.EmptySpaceItem7.Location = New System.Drawing.Point(311, 463)
      Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
      Me.EmptySpaceItem7.Size = New System.Drawing.Size(309, 24)
      '
      'BLayoutControlItemPrinoRelAutomat
      '
      Me.BLayoutControlItemPrinoRelAutomat.Control = Me.BCheckEditPrinoRelAutomat
      Me.BLayoutControlItemPrinoRelAutomat.Location = New System.Drawing.Point(311, 487)
      Me.BLayoutControlItemPrinoRelAutomat.Name = "BLayoutControlItemPrinoRelAutomat"
      Me.BLayoutControlItemPrinoRelAutomat.Size = New System.Drawing.Size(309, 24)
      Me.BLayoutControlItemPrinoRelAutomat.TextVisible = False
      '
      'BLayoutControlItemPrinoRelAutomatNovyDoklad
      '
      Me.BLayoutControlItemPrinoRelAutomatNovyDoklad.Control = Me.BCheckEditPrinoRelAutomatNovyDoklad
      Me.BLayoutControlItemPrinoRelAutomatNovyDoklad.Location = New System.Drawing.Point(0, 487)
      Me.BLayoutControlItemPrinoRelAutomatNovyDoklad.Name = "BLayoutControlItemPrinoRelAutomatNovyDoklad"
      Me.BLayoutControlItemPrinoRelAutomatNovyDoklad.Size = New System.Drawing.Size(301, 24)
      Me.BLayoutControlItemPrinoRelAutomatNovyDoklad.TextVisible = False
      '
      'BLayoutControlItem5
      '
      Me.BLayoutControlItem5.Control = Me.BCheckEditPovolPodpisovanieWacom
      Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 633)
      Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
      Me.BLayoutControlItem5.Size = New System.Drawing.Size(327, 24)
      Me.BLayoutControlItem5.TextVisible = False
      '
      'BLayoutControlItem6
      '
      Me.BLayoutControlItem6.Control = Me.SimpleButtonKontrolaWacom
      Me.BLayoutControlItem6.Location = New System.Drawing.Point(327, 633)
      Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
      Me.BLayoutControlItem6.Size = New System.Drawing.Size(293, 26)
      Me.BLayoutControlItem6.TextVisible = False
      '
      'SimpleLabelWacom
      '
      Me.SimpleLabelWacom.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelWacom.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
      Me.SimpleLabelWacom.AppearanceItemCaption.Options.UseFont = True
      Me.SimpleLabelWacom.Location = New System.Drawing.Point(0, 616)
      Me.SimpleLabelWacom.Name = "SimpleLabelWacom"
      Me.SimpleLabelWacom.Size = New System.Drawing.Size(620, 17)
      resources.ApplyResources(Me.SimpleLabelWacom, "SimpleLabelWacom")
      Me.SimpleLabelWacom.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
      Me.SimpleLabelWacom.TextSize = New System.Drawing.Size(232, 13)
      '
      'BLayoutControlItemRegistraciaWacom
      '
      Me.BLayoutControlItemRegistraciaWacom.Control = Me.BSimpleButtonRegistrujDllWacom
      Me.BLayoutControlItemRegistraciaWacom.Location = New System.Drawing.Point(0, 657)
      Me.BLayoutControlItemRegistraciaWacom.Name = "BLayoutControlItemRegistraciaWacom"
      Me.BLayoutControlItemRegistraciaWacom.Size = New System.Drawing.Size(327, 26)
      Me.BLayoutControlItemRegistraciaWacom.TextVisible = False
      '
      'EmptySpaceItem3
      '
      Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 683)
      Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
      Me.EmptySpaceItem3.Size = New System.Drawing.Size(620, 13)
      '
      'BLayoutControlItem7
      '
      Me.BLayoutControlItem7.Control = Me.BSimpleButtonKonvertovatVlastneRepx
      Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 696)
      Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
      Me.BLayoutControlItem7.Size = New System.Drawing.Size(327, 26)
      Me.BLayoutControlItem7.TextVisible = False
      '
      'EmptySpaceItem8
      '
      Me.EmptySpaceItem8.Location = New System.Drawing.Point(327, 696)
      Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
      Me.EmptySpaceItem8.Size = New System.Drawing.Size(293, 26)
      '
      'BLayoutControlItemVypnutPodsvietenieWacom
      '
      Me.BLayoutControlItemVypnutPodsvietenieWacom.Control = Me.BCheckEditVypnutPodsvietenieWacom
      Me.BLayoutControlItemVypnutPodsvietenieWacom.Location = New System.Drawing.Point(327, 659)
      Me.BLayoutControlItemVypnutPodsvietenieWacom.Name = "BLayoutControlItemVypnutPodsvietenieWacom"
      Me.BLayoutControlItemVypnutPodsvietenieWacom.Size = New System.Drawing.Size(293, 24)
      Me.BLayoutControlItemVypnutPodsvietenieWacom.TextVisible = False
      '
      'BLayoutControlItemNaPDFZobrazitUdajeZCertifikatu
      '
      Me.BLayoutControlItemNaPDFZobrazitUdajeZCertifikatu.Control = Me.BCheckEditNaPDFZobrazitUdajeZCertifikatu
      Me.BLayoutControlItemNaPDFZobrazitUdajeZCertifikatu.Location = New System.Drawing.Point(309, 142)
      Me.BLayoutControlItemNaPDFZobrazitUdajeZCertifikatu.Name = "BLayoutControlItemNaPDFZobrazitUdajeZCertifikatu"
      Me.BLayoutControlItemNaPDFZobrazitUdajeZCertifikatu.Size = New System.Drawing.Size(311, 24)
      Me.BLayoutControlItemNaPDFZobrazitUdajeZCertifikatu.TextVisible = False
      '
      'layPrinoRelTextGenerovanehoMailu
      '
      Me.layPrinoRelTextGenerovanehoMailu.Control = Me.BMemoEditPrinoRelTextGenerovanehoMailu
      Me.layPrinoRelTextGenerovanehoMailu.Location = New System.Drawing.Point(0, 528)
      Me.layPrinoRelTextGenerovanehoMailu.Name = "layPrinoRelTextGenerovanehoMailu"
      Me.layPrinoRelTextGenerovanehoMailu.Size = New System.Drawing.Size(620, 78)
      resources.ApplyResources(Me.layPrinoRelTextGenerovanehoMailu, "layPrinoRelTextGenerovanehoMailu")
      Me.layPrinoRelTextGenerovanehoMailu.TextVisible = False
      '
      'labelPrinoRelTextGenMailu
      '
      Me.labelPrinoRelTextGenMailu.Location = New System.Drawing.Point(0, 511)
      Me.labelPrinoRelTextGenMailu.Name = "labelPrinoRelTextGenMailu"
      Me.labelPrinoRelTextGenMailu.Size = New System.Drawing.Size(243, 17)
      resources.ApplyResources(Me.labelPrinoRelTextGenMailu, "labelPrinoRelTextGenMailu")
      Me.labelPrinoRelTextGenMailu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
      Me.labelPrinoRelTextGenMailu.TextSize = New System.Drawing.Size(149, 13)
      '
      'labelPrinoRelGenDlMailInfoPart2
      '
      Me.labelPrinoRelGenDlMailInfoPart2.AppearanceItemCaption.Options.UseTextOptions = True
      Me.labelPrinoRelGenDlMailInfoPart2.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Far]
      resources.ApplyResources(Me.labelPrinoRelGenDlMailInfoPart2, "labelPrinoRelGenDlMailInfoPart2")
      Me.labelPrinoRelGenDlMailInfoPart2.Location = New System.Drawing.Point(243, 511)
      Me.labelPrinoRelGenDlMailInfoPart2.Name = "labelPrinoRelGenDlMailInfoPart2"
      Me.labelPrinoRelGenDlMailInfoPart2.Size = New System.Drawing.Size(377, 17)
      Me.labelPrinoRelGenDlMailInfoPart2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
      Me.labelPrinoRelGenDlMailInfoPart2.TextSize = New System.Drawing.Size(319, 13)
      '
      'parTlace
      '
      resources.ApplyResources(Me, "$this")
      Me.Controls.Add(Me.BLayoutControl1)
      Me.Name = "parTlace"
      CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.BLayoutControl1.ResumeLayout(False)
      CType(Me.BMemoEditPrinoRelTextGenerovanehoMailu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BCheckEditNaPDFZobrazitUdajeZCertifikatu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BCheckEditVypnutPodsvietenieWacom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BCheckEditPovolPodpisovanieWacom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BCheckEditPrinoRelAutomatNovyDoklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BCheckEditZachovatPrazdneRiadky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BCheckEditPodpisovatPDF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BCheckEditPrinoRelAutomat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BTextEditPrinoRelSablonaID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BTextEditPrinoRelHeslo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BTextEditPrinoRelMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BTextEditPrinoRelUrl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BTextEditDisigExeCesta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BComboBoxEditTlaciarne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BButtonEditPriecinokSign.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BCheckEditStaraTlacVtz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BCheckEditStaraTlacCRM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BCheckEditNeotvarajEmailHromadne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BCheckEditOtvoritPoExp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BTextEditPathExpRpt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BButtonEditDisigPriecinokPodpisane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BButtonEditDisigPriecinokNepodpisane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BButtonEditCesta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BTextEditHeslo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.SimpleLabelItemDisig, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItemCielovePdf, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItemZdrojovePdf, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItemDisigExe, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.SimpleLabelItemPrinoRel, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItemPrinoRelMeno, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItemPrinoRelHeslo, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItemPrinoRelUrl, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItemPrinoRelSablonaID, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItemCestaCertifikat, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItemHeslo, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItemPrinoRelAutomat, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItemPrinoRelAutomatNovyDoklad, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.SimpleLabelWacom, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItemRegistraciaWacom, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItemVypnutPodsvietenieWacom, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItemNaPDFZobrazitUdajeZCertifikatu, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.layPrinoRelTextGenerovanehoMailu, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.labelPrinoRelTextGenMailu, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.labelPrinoRelGenDlMailInfoPart2, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

   End Sub
   Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
   Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
   Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
   Friend WithEvents BTextEditPathExpRpt As ObneDor.Fw.Win.bButtonEdit
   Friend WithEvents BSimpleButtonVybObrPath As ObneDor.Fw.Win.bSimpleButton
   Friend WithEvents BCheckEditOtvoritPoExp As ObneDor.Fw.Win.bCheckEdit
   Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents BCheckEditNeotvarajEmailHromadne As ObneDor.Fw.Win.bCheckEdit
   Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
   Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents BCheckEditStaraTlacVtz As ObneDor.Fw.Win.bCheckEdit
   Friend WithEvents BCheckEditStaraTlacCRM As ObneDor.Fw.Win.bCheckEdit
   Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
   Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
   Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
   Friend WithEvents BButtonEditPriecinokSign As ObneDor.Fw.Win.bButtonEditPriecinok
   Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents BComboBoxEditTlaciarne As ObneDor.Fw.Win.bComboBoxEdit
   Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
   Friend WithEvents SimpleLabelItemDisig As DevExpress.XtraLayout.SimpleLabelItem
   Friend WithEvents BTextEditDisigExeCesta As ObneDor.Fw.Win.bTextEdit
   Friend WithEvents BButtonEditDisigPriecinokPodpisane As ObneDor.Fw.Win.bButtonEditPriecinok
   Friend WithEvents BLayoutControlItemCielovePdf As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents BLayoutControlItemDisigExe As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents BButtonEditDisigPriecinokNepodpisane As ObneDor.Fw.Win.bButtonEditPriecinok
   Friend WithEvents BLayoutControlItemZdrojovePdf As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
   Friend WithEvents SimpleLabelItemPrinoRel As DevExpress.XtraLayout.SimpleLabelItem
   Friend WithEvents BTextEditPrinoRelHeslo As ObneDor.Fw.Win.bTextEdit
   Friend WithEvents BTextEditPrinoRelMeno As ObneDor.Fw.Win.bTextEdit
   Friend WithEvents BTextEditPrinoRelUrl As ObneDor.Fw.Win.bTextEdit
   Friend WithEvents BLayoutControlItemPrinoRelUrl As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents BLayoutControlItemPrinoRelMeno As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents BLayoutControlItemPrinoRelHeslo As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents BTextEditPrinoRelSablonaID As ObneDor.Fw.Win.bTextEdit
   Friend WithEvents BLayoutControlItemPrinoRelSablonaID As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents BCheckEditPrinoRelAutomat As ObneDor.Fw.Win.bCheckEdit
   Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
   Friend WithEvents BLayoutControlItemPrinoRelAutomat As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
   Friend WithEvents BCheckEditPodpisovatPDF As ObneDor.Fw.Win.bCheckEdit
   Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents BButtonEditCesta As ObneDor.Fw.Win.bButtonEdit
   Friend WithEvents BLayoutControlItemCestaCertifikat As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents BTextEditHeslo As ObneDor.Fw.Win.bTextEdit
   Friend WithEvents BLayoutControlItemHeslo As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents BCheckEditZachovatPrazdneRiadky As ObneDor.Fw.Win.bCheckEdit
   Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents BCheckEditPrinoRelAutomatNovyDoklad As ObneDor.Fw.Win.bCheckEdit
   Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
   Friend WithEvents BLayoutControlItemPrinoRelAutomatNovyDoklad As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents SimpleButtonKontrolaWacom As ObneDor.Fw.Win.bSimpleButton
   Friend WithEvents BCheckEditPovolPodpisovanieWacom As ObneDor.Fw.Win.bCheckEdit
   Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents SimpleLabelWacom As DevExpress.XtraLayout.SimpleLabelItem
   Friend WithEvents BSimpleButtonRegistrujDllWacom As ObneDor.Fw.Win.bSimpleButton
   Friend WithEvents BLayoutControlItemRegistraciaWacom As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
   Friend WithEvents BSimpleButtonKonvertovatVlastneRepx As ObneDor.Fw.Win.bSimpleButton
   Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
   Friend WithEvents BCheckEditVypnutPodsvietenieWacom As ObneDor.Fw.Win.bCheckEdit
   Friend WithEvents BLayoutControlItemVypnutPodsvietenieWacom As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents BCheckEditNaPDFZobrazitUdajeZCertifikatu As ObneDor.Fw.Win.bCheckEdit
   Friend WithEvents BLayoutControlItemNaPDFZobrazitUdajeZCertifikatu As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents BMemoEditPrinoRelTextGenerovanehoMailu As ObneDor.Fw.Win.bMemoEdit
   Friend WithEvents layPrinoRelTextGenerovanehoMailu As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents labelPrinoRelTextGenMailu As DevExpress.XtraLayout.SimpleLabelItem
   Friend WithEvents labelPrinoRelGenDlMailInfoPart2 As DevExpress.XtraLayout.SimpleLabelItem
End Class
