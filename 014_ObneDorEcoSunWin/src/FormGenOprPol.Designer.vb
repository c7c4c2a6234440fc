<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormGenOprPol
    Inherits ObneDor.Fw.Win.bXtraForm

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLabel6 = New ObneDor.Fw.Win.bLabel()
        Me.BTextEditCisloFa2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCisloFa1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLabel5 = New ObneDor.Fw.Win.bLabel()
        Me.BCheckEditDanOprPol = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditPercenta3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDni3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLabel4 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel3 = New ObneDor.Fw.Win.bLabel()
        Me.BTextEditPercenta2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDni2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLabel2 = New ObneDor.Fw.Win.bLabel()
        Me.BTextEditPercenta1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDni1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditUctovnyDoklad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditFirma = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditDatum2 = New ObneDor.Fw.Win.bDateEdit()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BDateEditDatum1 = New ObneDor.Fw.Win.bDateEdit()
        Me.RadioButtonFirma = New System.Windows.Forms.RadioButton()
        Me.RadioButtonFaktura = New System.Windows.Forms.RadioButton()
        Me.RadioButtonOznaceneX = New System.Windows.Forms.RadioButton()
        Me.RadioButtonDatumSplat = New System.Windows.Forms.RadioButton()
        Me.BTextEditCisloDokladu = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatumDokladu = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditUcetDL = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetMD = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditDatumUctovnejUzavierky = New ObneDor.Fw.Win.bDateEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemOK = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemLUDatum1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPomlcka2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemLUDatum2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemLUFirma = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemLUCisloFA1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemLUCisloFA2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPomlcka1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BTextEditCisloFa2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloFa1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDanOprPol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPercenta3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDni3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPercenta2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDni2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPercenta1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDni1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUctovnyDoklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditFirma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDokladu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetMD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumUctovnejUzavierky.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumUctovnejUzavierky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemLUDatum1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPomlcka2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemLUDatum2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemLUFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemLUCisloFA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemLUCisloFA2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPomlcka1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BLabel6)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditCisloFa2)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditCisloFa1)
        Me.BLayoutControlMain.Controls.Add(Me.BLabel5)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditDanOprPol)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditPercenta3)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditDni3)
        Me.BLayoutControlMain.Controls.Add(Me.BLabel4)
        Me.BLayoutControlMain.Controls.Add(Me.BLabel3)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditPercenta2)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditDni2)
        Me.BLayoutControlMain.Controls.Add(Me.BLabel2)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditPercenta1)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditDni1)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditUctovnyDoklad)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditFirma)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatum2)
        Me.BLayoutControlMain.Controls.Add(Me.BLabel1)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatum1)
        Me.BLayoutControlMain.Controls.Add(Me.RadioButtonFirma)
        Me.BLayoutControlMain.Controls.Add(Me.RadioButtonFaktura)
        Me.BLayoutControlMain.Controls.Add(Me.RadioButtonOznaceneX)
        Me.BLayoutControlMain.Controls.Add(Me.RadioButtonDatumSplat)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditCisloDokladu)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumDokladu)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditUcetDL)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditUcetMD)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumUctovnejUzavierky)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(847, 142, 650, 400)
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(538, 459)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BLabel6
        '
        Me.BLabel6.Location = New System.Drawing.Point(277, 70)
        Me.BLabel6.Name = "BLabel6"
        Me.BLabel6.Size = New System.Drawing.Size(20, 25)
        Me.BLabel6.TabIndex = 39
        Me.BLabel6.Text = "-"
        Me.BLabel6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BTextEditCisloFa2
        '
        Me.BTextEditCisloFa2.EnterIndex = 0
        Me.BTextEditCisloFa2.EnterStop = False
        Me.BTextEditCisloFa2.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloFa2.Location = New System.Drawing.Point(301, 70)
        Me.BTextEditCisloFa2.Name = "BTextEditCisloFa2"
        Me.BTextEditCisloFa2.NoUpAndDown = True
        Me.BTextEditCisloFa2.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloFa2.Size = New System.Drawing.Size(94, 20)
        Me.BTextEditCisloFa2.StyleController = Me.BLayoutControlMain
        Me.BTextEditCisloFa2.TabIndex = 38
        '
        'BTextEditCisloFa1
        '
        Me.BTextEditCisloFa1.EnterIndex = 0
        Me.BTextEditCisloFa1.EnterStop = False
        Me.BTextEditCisloFa1.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloFa1.Location = New System.Drawing.Point(180, 70)
        Me.BTextEditCisloFa1.Name = "BTextEditCisloFa1"
        Me.BTextEditCisloFa1.NoUpAndDown = True
        Me.BTextEditCisloFa1.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloFa1.Size = New System.Drawing.Size(93, 20)
        Me.BTextEditCisloFa1.StyleController = Me.BLayoutControlMain
        Me.BTextEditCisloFa1.TabIndex = 37
        '
        'BLabel5
        '
        Me.BLabel5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BLabel5.Location = New System.Drawing.Point(12, 326)
        Me.BLabel5.Name = "BLabel5"
        Me.BLabel5.Size = New System.Drawing.Size(514, 76)
        Me.BLabel5.TabIndex = 36
        Me.BLabel5.Text = "UPOZORNENIE: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Zahraničné faktúry musia mať vygenerované závierkové kurzové rozdiely, lebo tie" &
    "to vplývajú na zostatkovú hodnotu faktúry." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Opravné položky" &
    " sa negenerujú z dobropisov."
        Me.BLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BCheckEditDanOprPol
        '
        Me.BCheckEditDanOprPol.EnterIndex = 0
        Me.BCheckEditDanOprPol.EnterStop = False
        Me.BCheckEditDanOprPol.HodnotaAutomatickyPamatat = True
        Me.BCheckEditDanOprPol.Location = New System.Drawing.Point(105, 275)
        Me.BCheckEditDanOprPol.Name = "BCheckEditDanOprPol"
        Me.BCheckEditDanOprPol.Properties.Caption = "Súčasne vytvoriť aj daňové opravné položky v rovnakej výške"
        Me.BCheckEditDanOprPol.Size = New System.Drawing.Size(323, 20)
        Me.BCheckEditDanOprPol.StyleController = Me.BLayoutControlMain
        Me.BCheckEditDanOprPol.TabIndex = 35
        '
        'BTextEditPercenta3
        '
        Me.BTextEditPercenta3.EditValue = "100"
        Me.BTextEditPercenta3.EnterIndex = 0
        Me.BTextEditPercenta3.EnterStop = False
        Me.BTextEditPercenta3.HodnotaAutomatickyPamatat = False
        Me.BTextEditPercenta3.Location = New System.Drawing.Point(216, 241)
        Me.BTextEditPercenta3.Name = "BTextEditPercenta3"
        Me.BTextEditPercenta3.NoUpAndDown = True
        Me.BTextEditPercenta3.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditPercenta3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditPercenta3.ReadOnlyKeepNormalColors = True
        Me.BTextEditPercenta3.Size = New System.Drawing.Size(50, 20)
        Me.BTextEditPercenta3.StyleController = Me.BLayoutControlMain
        Me.BTextEditPercenta3.TabIndex = 34
        '
        'BTextEditDni3
        '
        Me.BTextEditDni3.EditValue = "1080"
        Me.BTextEditDni3.EnterIndex = 0
        Me.BTextEditDni3.EnterStop = False
        Me.BTextEditDni3.HodnotaAutomatickyPamatat = False
        Me.BTextEditDni3.Location = New System.Drawing.Point(129, 241)
        Me.BTextEditDni3.Name = "BTextEditDni3"
        Me.BTextEditDni3.NoUpAndDown = True
        Me.BTextEditDni3.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditDni3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditDni3.ReadOnlyKeepNormalColors = True
        Me.BTextEditDni3.Size = New System.Drawing.Size(54, 20)
        Me.BTextEditDni3.StyleController = Me.BLayoutControlMain
        Me.BTextEditDni3.TabIndex = 33
        '
        'BLabel4
        '
        Me.BLabel4.Location = New System.Drawing.Point(270, 241)
        Me.BLabel4.Name = "BLabel4"
        Me.BLabel4.Size = New System.Drawing.Size(113, 20)
        Me.BLabel4.TabIndex = 32
        Me.BLabel4.Text = "% najvyšší počet dní"
        '
        'BLabel3
        '
        Me.BLabel3.Location = New System.Drawing.Point(270, 217)
        Me.BLabel3.Name = "BLabel3"
        Me.BLabel3.Size = New System.Drawing.Size(113, 20)
        Me.BLabel3.TabIndex = 31
        Me.BLabel3.Text = "%"
        '
        'BTextEditPercenta2
        '
        Me.BTextEditPercenta2.EditValue = "50"
        Me.BTextEditPercenta2.EnterIndex = 0
        Me.BTextEditPercenta2.EnterStop = False
        Me.BTextEditPercenta2.HodnotaAutomatickyPamatat = False
        Me.BTextEditPercenta2.Location = New System.Drawing.Point(216, 217)
        Me.BTextEditPercenta2.Name = "BTextEditPercenta2"
        Me.BTextEditPercenta2.NoUpAndDown = True
        Me.BTextEditPercenta2.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditPercenta2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditPercenta2.ReadOnlyKeepNormalColors = True
        Me.BTextEditPercenta2.Size = New System.Drawing.Size(50, 20)
        Me.BTextEditPercenta2.StyleController = Me.BLayoutControlMain
        Me.BTextEditPercenta2.TabIndex = 30
        '
        'BTextEditDni2
        '
        Me.BTextEditDni2.EditValue = "720"
        Me.BTextEditDni2.EnterIndex = 0
        Me.BTextEditDni2.EnterStop = False
        Me.BTextEditDni2.HodnotaAutomatickyPamatat = False
        Me.BTextEditDni2.Location = New System.Drawing.Point(129, 217)
        Me.BTextEditDni2.Name = "BTextEditDni2"
        Me.BTextEditDni2.NoUpAndDown = True
        Me.BTextEditDni2.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditDni2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditDni2.ReadOnlyKeepNormalColors = True
        Me.BTextEditDni2.Size = New System.Drawing.Size(54, 20)
        Me.BTextEditDni2.StyleController = Me.BLayoutControlMain
        Me.BTextEditDni2.TabIndex = 29
        '
        'BLabel2
        '
        Me.BLabel2.Location = New System.Drawing.Point(270, 193)
        Me.BLabel2.Name = "BLabel2"
        Me.BLabel2.Size = New System.Drawing.Size(113, 20)
        Me.BLabel2.TabIndex = 28
        Me.BLabel2.Text = "% najnižší počet dní"
        '
        'BTextEditPercenta1
        '
        Me.BTextEditPercenta1.EditValue = "20"
        Me.BTextEditPercenta1.EnterIndex = 0
        Me.BTextEditPercenta1.EnterStop = False
        Me.BTextEditPercenta1.HodnotaAutomatickyPamatat = False
        Me.BTextEditPercenta1.Location = New System.Drawing.Point(216, 193)
        Me.BTextEditPercenta1.Name = "BTextEditPercenta1"
        Me.BTextEditPercenta1.NoUpAndDown = True
        Me.BTextEditPercenta1.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditPercenta1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditPercenta1.ReadOnlyKeepNormalColors = True
        Me.BTextEditPercenta1.Size = New System.Drawing.Size(50, 20)
        Me.BTextEditPercenta1.StyleController = Me.BLayoutControlMain
        Me.BTextEditPercenta1.TabIndex = 27
        '
        'BTextEditDni1
        '
        Me.BTextEditDni1.EditValue = "360"
        Me.BTextEditDni1.EnterIndex = 0
        Me.BTextEditDni1.EnterStop = False
        Me.BTextEditDni1.HodnotaAutomatickyPamatat = False
        Me.BTextEditDni1.Location = New System.Drawing.Point(129, 193)
        Me.BTextEditDni1.Name = "BTextEditDni1"
        Me.BTextEditDni1.NoUpAndDown = True
        Me.BTextEditDni1.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditDni1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditDni1.ReadOnlyKeepNormalColors = True
        Me.BTextEditDni1.Size = New System.Drawing.Size(54, 20)
        Me.BTextEditDni1.StyleController = Me.BLayoutControlMain
        Me.BTextEditDni1.TabIndex = 26
        '
        'BLookUpEditUctovnyDoklad
        '
        Me.BLookUpEditUctovnyDoklad.DajLenPrezeranie = False
        Me.BLookUpEditUctovnyDoklad.EditValueObject = Nothing
        Me.BLookUpEditUctovnyDoklad.EnterIndex = 0
        Me.BLookUpEditUctovnyDoklad.EnterStop = False
        Me.BLookUpEditUctovnyDoklad.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditUctovnyDoklad.Location = New System.Drawing.Point(91, 153)
        Me.BLookUpEditUctovnyDoklad.Name = "BLookUpEditUctovnyDoklad"
        Me.BLookUpEditUctovnyDoklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUctovnyDoklad.NoUpAndDown = True
        Me.BLookUpEditUctovnyDoklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditUctovnyDoklad.Size = New System.Drawing.Size(102, 20)
        Me.BLookUpEditUctovnyDoklad.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditUctovnyDoklad.TabIndex = 25
        Me.BLookUpEditUctovnyDoklad.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditFirma
        '
        Me.BLookUpEditFirma.DajLenPrezeranie = False
        Me.BLookUpEditFirma.EditValueObject = Nothing
        Me.BLookUpEditFirma.EnterIndex = 0
        Me.BLookUpEditFirma.EnterStop = False
        Me.BLookUpEditFirma.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditFirma.Location = New System.Drawing.Point(180, 99)
        Me.BLookUpEditFirma.Name = "BLookUpEditFirma"
        Me.BLookUpEditFirma.NoCriteriaAutoHodnota = False
        Me.BLookUpEditFirma.NoUpAndDown = True
        Me.BLookUpEditFirma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditFirma.Size = New System.Drawing.Size(346, 20)
        Me.BLookUpEditFirma.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditFirma.TabIndex = 24
        Me.BLookUpEditFirma.VypniTriBodkyTlacitka = False
        '
        'BDateEditDatum2
        '
        Me.BDateEditDatum2.EditValue = New Date(2024, 1, 24, 11, 6, 46, 0)
        Me.BDateEditDatum2.EnterIndex = 0
        Me.BDateEditDatum2.EnterStop = False
        Me.BDateEditDatum2.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatum2.Location = New System.Drawing.Point(301, 12)
        Me.BDateEditDatum2.Name = "BDateEditDatum2"
        Me.BDateEditDatum2.NoUpAndDown = True
        Me.BDateEditDatum2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum2.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum2.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum2.Size = New System.Drawing.Size(94, 20)
        Me.BDateEditDatum2.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatum2.TabIndex = 23
        '
        'BLabel1
        '
        Me.BLabel1.Location = New System.Drawing.Point(277, 12)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Size = New System.Drawing.Size(20, 25)
        Me.BLabel1.TabIndex = 22
        Me.BLabel1.Text = "-"
        Me.BLabel1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BDateEditDatum1
        '
        Me.BDateEditDatum1.EditValue = New Date(2024, 1, 24, 11, 6, 40, 0)
        Me.BDateEditDatum1.EnterIndex = 0
        Me.BDateEditDatum1.EnterStop = False
        Me.BDateEditDatum1.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatum1.Location = New System.Drawing.Point(180, 12)
        Me.BDateEditDatum1.Name = "BDateEditDatum1"
        Me.BDateEditDatum1.NoUpAndDown = True
        Me.BDateEditDatum1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum1.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum1.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum1.Size = New System.Drawing.Size(93, 20)
        Me.BDateEditDatum1.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatum1.TabIndex = 21
        '
        'RadioButtonFirma
        '
        Me.RadioButtonFirma.Location = New System.Drawing.Point(12, 99)
        Me.RadioButtonFirma.Name = "RadioButtonFirma"
        Me.RadioButtonFirma.Size = New System.Drawing.Size(164, 25)
        Me.RadioButtonFirma.TabIndex = 20
        Me.RadioButtonFirma.TabStop = True
        Me.RadioButtonFirma.Text = "Podľa organizácie"
        Me.RadioButtonFirma.UseVisualStyleBackColor = True
        '
        'RadioButtonFaktura
        '
        Me.RadioButtonFaktura.Location = New System.Drawing.Point(12, 70)
        Me.RadioButtonFaktura.Name = "RadioButtonFaktura"
        Me.RadioButtonFaktura.Size = New System.Drawing.Size(164, 25)
        Me.RadioButtonFaktura.TabIndex = 19
        Me.RadioButtonFaktura.TabStop = True
        Me.RadioButtonFaktura.Text = "Podľa čísla faktúry"
        Me.RadioButtonFaktura.UseVisualStyleBackColor = True
        '
        'RadioButtonOznaceneX
        '
        Me.RadioButtonOznaceneX.Location = New System.Drawing.Point(12, 41)
        Me.RadioButtonOznaceneX.Name = "RadioButtonOznaceneX"
        Me.RadioButtonOznaceneX.Size = New System.Drawing.Size(164, 25)
        Me.RadioButtonOznaceneX.TabIndex = 18
        Me.RadioButtonOznaceneX.TabStop = True
        Me.RadioButtonOznaceneX.Text = "Len doklady označené X"
        Me.RadioButtonOznaceneX.UseVisualStyleBackColor = True
        '
        'RadioButtonDatumSplat
        '
        Me.RadioButtonDatumSplat.Location = New System.Drawing.Point(12, 12)
        Me.RadioButtonDatumSplat.Name = "RadioButtonDatumSplat"
        Me.RadioButtonDatumSplat.Size = New System.Drawing.Size(164, 25)
        Me.RadioButtonDatumSplat.TabIndex = 17
        Me.RadioButtonDatumSplat.TabStop = True
        Me.RadioButtonDatumSplat.Text = "Podľa dátumu splatnosti"
        Me.RadioButtonDatumSplat.UseVisualStyleBackColor = True
        '
        'BTextEditCisloDokladu
        '
        Me.BTextEditCisloDokladu.EnterIndex = 0
        Me.BTextEditCisloDokladu.EnterStop = False
        Me.BTextEditCisloDokladu.HodnotaAutomatickyPamatat = True
        Me.BTextEditCisloDokladu.Location = New System.Drawing.Point(264, 153)
        Me.BTextEditCisloDokladu.Name = "BTextEditCisloDokladu"
        Me.BTextEditCisloDokladu.NoUpAndDown = True
        Me.BTextEditCisloDokladu.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloDokladu.Size = New System.Drawing.Size(77, 20)
        Me.BTextEditCisloDokladu.StyleController = Me.BLayoutControlMain
        Me.BTextEditCisloDokladu.TabIndex = 15
        '
        'BDateEditDatumDokladu
        '
        Me.BDateEditDatumDokladu.EditValue = Nothing
        Me.BDateEditDatumDokladu.EnterIndex = 0
        Me.BDateEditDatumDokladu.EnterStop = False
        Me.BDateEditDatumDokladu.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatumDokladu.Location = New System.Drawing.Point(421, 153)
        Me.BDateEditDatumDokladu.Name = "BDateEditDatumDokladu"
        Me.BDateEditDatumDokladu.NoUpAndDown = True
        Me.BDateEditDatumDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDokladu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDokladu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDokladu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumDokladu.Size = New System.Drawing.Size(105, 20)
        Me.BDateEditDatumDokladu.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumDokladu.TabIndex = 13
        '
        'BLookUpEditUcetDL
        '
        Me.BLookUpEditUcetDL.DajLenPrezeranie = False
        Me.BLookUpEditUcetDL.EditValueObject = Nothing
        Me.BLookUpEditUcetDL.EnterIndex = 0
        Me.BLookUpEditUcetDL.EnterStop = False
        Me.BLookUpEditUcetDL.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditUcetDL.Location = New System.Drawing.Point(380, 129)
        Me.BLookUpEditUcetDL.Name = "BLookUpEditUcetDL"
        Me.BLookUpEditUcetDL.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetDL.NoUpAndDown = True
        Me.BLookUpEditUcetDL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditUcetDL.Size = New System.Drawing.Size(146, 20)
        Me.BLookUpEditUcetDL.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditUcetDL.TabIndex = 12
        Me.BLookUpEditUcetDL.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetMD
        '
        Me.BLookUpEditUcetMD.DajLenPrezeranie = False
        Me.BLookUpEditUcetMD.EditValueObject = Nothing
        Me.BLookUpEditUcetMD.EnterIndex = 0
        Me.BLookUpEditUcetMD.EnterStop = False
        Me.BLookUpEditUcetMD.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditUcetMD.Location = New System.Drawing.Point(292, 129)
        Me.BLookUpEditUcetMD.Name = "BLookUpEditUcetMD"
        Me.BLookUpEditUcetMD.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetMD.NoUpAndDown = True
        Me.BLookUpEditUcetMD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditUcetMD.Size = New System.Drawing.Size(60, 20)
        Me.BLookUpEditUcetMD.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditUcetMD.TabIndex = 10
        Me.BLookUpEditUcetMD.VypniTriBodkyTlacitka = False
        '
        'BDateEditDatumUctovnejUzavierky
        '
        Me.BDateEditDatumUctovnejUzavierky.EditValue = Nothing
        Me.BDateEditDatumUctovnejUzavierky.EnterIndex = 0
        Me.BDateEditDatumUctovnejUzavierky.EnterStop = False
        Me.BDateEditDatumUctovnejUzavierky.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatumUctovnejUzavierky.Location = New System.Drawing.Point(142, 129)
        Me.BDateEditDatumUctovnejUzavierky.Name = "BDateEditDatumUctovnejUzavierky"
        Me.BDateEditDatumUctovnejUzavierky.NoUpAndDown = True
        Me.BDateEditDatumUctovnejUzavierky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumUctovnejUzavierky.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumUctovnejUzavierky.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumUctovnejUzavierky.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumUctovnejUzavierky.Size = New System.Drawing.Size(91, 20)
        Me.BDateEditDatumUctovnejUzavierky.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumUctovnejUzavierky.TabIndex = 7
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(271, 425)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(124, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.EnterIndex = 0
        Me.BSimpleButtonOK.EnterMoveNextControl = False
        Me.BSimpleButtonOK.EnterStop = False
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(141, 425)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(126, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOK.TabIndex = 4
        Me.BSimpleButtonOK.Text = "Generuj"
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.BLayoutControlItemOK, Me.BLayoutControlItemZrusit, Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem1, Me.BLayoutControlItem4, Me.BLayoutControlItem3, Me.BLayoutControlItem6, Me.BLayoutControlItem8, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.BLayoutControlItemLUDatum1, Me.BLayoutControlItemPomlcka2, Me.BLayoutControlItemLUDatum2, Me.EmptySpaceItem3, Me.BLayoutControlItemLUFirma, Me.EmptySpaceItem5, Me.BLayoutControlItem5, Me.BLayoutControlItem15, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.BLayoutControlItem16, Me.EmptySpaceItem8, Me.BLayoutControlItem17, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.BLayoutControlItem18, Me.BLayoutControlItem19, Me.BLayoutControlItem20, Me.EmptySpaceItem11, Me.EmptySpaceItem12, Me.BLayoutControlItem21, Me.BLayoutControlItem22, Me.BLayoutControlItem23, Me.EmptySpaceItem13, Me.BLayoutControlItem24, Me.EmptySpaceItem14, Me.EmptySpaceItem15, Me.BLayoutControlItem25, Me.EmptySpaceItem16, Me.SimpleSeparator2, Me.EmptySpaceItem4, Me.BLayoutControlItemLUCisloFA1, Me.BLayoutControlItemLUCisloFA2, Me.BLayoutControlItemPomlcka1, Me.EmptySpaceItem17})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(538, 459)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 413)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(129, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemOK
        '
        Me.BLayoutControlItemOK.Control = Me.BSimpleButtonOK
        Me.BLayoutControlItemOK.Location = New System.Drawing.Point(129, 413)
        Me.BLayoutControlItemOK.Name = "BLayoutControlItemOK"
        Me.BLayoutControlItemOK.Size = New System.Drawing.Size(130, 26)
        Me.BLayoutControlItemOK.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOK.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(259, 413)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(128, 26)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 394)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(518, 19)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BDateEditDatumUctovnejUzavierky
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 117)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(225, 24)
        Me.BLayoutControlItem2.Text = "Dátum účtovnej uzávierky"
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(125, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditUcetMD
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(225, 117)
        Me.BLayoutControlItem1.MinSize = New System.Drawing.Size(109, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(119, 24)
        Me.BLayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem1.Text = "Účet MD"
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(50, 20)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BLookUpEditUcetDL
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(344, 117)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(174, 24)
        Me.BLayoutControlItem4.Text = "DL"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(12, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BDateEditDatumDokladu
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(333, 141)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(185, 24)
        Me.BLayoutControlItem3.Text = "Dátum dokladu"
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(71, 13)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BTextEditCisloDokladu
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(185, 141)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem6.Text = "Číslo dokladu"
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(62, 13)
        Me.BLayoutControlItem6.TextToControlDistance = 5
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.RadioButtonDatumSplat
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(168, 29)
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.RadioButtonOznaceneX
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 29)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(168, 29)
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.RadioButtonFaktura
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 58)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(168, 29)
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem10.TextVisible = False
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.RadioButtonFirma
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 87)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(168, 29)
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem11.TextVisible = False
        '
        'BLayoutControlItemLUDatum1
        '
        Me.BLayoutControlItemLUDatum1.Control = Me.BDateEditDatum1
        Me.BLayoutControlItemLUDatum1.Location = New System.Drawing.Point(168, 0)
        Me.BLayoutControlItemLUDatum1.Name = "BLayoutControlItemLUDatum1"
        Me.BLayoutControlItemLUDatum1.Size = New System.Drawing.Size(97, 29)
        Me.BLayoutControlItemLUDatum1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemLUDatum1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemLUDatum1.TextToControlDistance = 0
        Me.BLayoutControlItemLUDatum1.TextVisible = False
        '
        'BLayoutControlItemPomlcka2
        '
        Me.BLayoutControlItemPomlcka2.Control = Me.BLabel1
        Me.BLayoutControlItemPomlcka2.Location = New System.Drawing.Point(265, 0)
        Me.BLayoutControlItemPomlcka2.Name = "BLayoutControlItemPomlcka2"
        Me.BLayoutControlItemPomlcka2.Size = New System.Drawing.Size(24, 29)
        Me.BLayoutControlItemPomlcka2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPomlcka2.TextVisible = False
        '
        'BLayoutControlItemLUDatum2
        '
        Me.BLayoutControlItemLUDatum2.Control = Me.BDateEditDatum2
        Me.BLayoutControlItemLUDatum2.Location = New System.Drawing.Point(289, 0)
        Me.BLayoutControlItemLUDatum2.Name = "BLayoutControlItemLUDatum2"
        Me.BLayoutControlItemLUDatum2.Size = New System.Drawing.Size(98, 29)
        Me.BLayoutControlItemLUDatum2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemLUDatum2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemLUDatum2.TextToControlDistance = 0
        Me.BLayoutControlItemLUDatum2.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(387, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(131, 29)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemLUFirma
        '
        Me.BLayoutControlItemLUFirma.Control = Me.BLookUpEditFirma
        Me.BLayoutControlItemLUFirma.Location = New System.Drawing.Point(168, 87)
        Me.BLayoutControlItemLUFirma.Name = "BLayoutControlItemLUFirma"
        Me.BLayoutControlItemLUFirma.Size = New System.Drawing.Size(350, 29)
        Me.BLayoutControlItemLUFirma.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemLUFirma.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemLUFirma.TextToControlDistance = 0
        Me.BLayoutControlItemLUFirma.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(387, 413)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(131, 26)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BLookUpEditUctovnyDoklad
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 141)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(185, 24)
        Me.BLayoutControlItem5.Text = "Účtovný doklad"
        Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(74, 13)
        Me.BLayoutControlItem5.TextToControlDistance = 5
        '
        'BLayoutControlItem15
        '
        Me.BLayoutControlItem15.Control = Me.BTextEditDni1
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(93, 181)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(82, 24)
        Me.BLayoutControlItem15.Text = "Nad"
        Me.BLayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem15.TextSize = New System.Drawing.Size(19, 13)
        Me.BLayoutControlItem15.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 165)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(518, 16)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 181)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(93, 24)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.BTextEditPercenta1
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(175, 181)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(83, 24)
        Me.BLayoutControlItem16.Text = " dní -"
        Me.BLayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem16.TextSize = New System.Drawing.Size(24, 13)
        Me.BLayoutControlItem16.TextToControlDistance = 5
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(375, 181)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(143, 24)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem17
        '
        Me.BLayoutControlItem17.Control = Me.BLabel2
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(258, 181)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(117, 24)
        Me.BLayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem17.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 205)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(93, 24)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(375, 205)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(143, 24)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem18
        '
        Me.BLayoutControlItem18.Control = Me.BTextEditDni2
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(93, 205)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(82, 24)
        Me.BLayoutControlItem18.Text = "Nad"
        Me.BLayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem18.TextSize = New System.Drawing.Size(19, 13)
        Me.BLayoutControlItem18.TextToControlDistance = 5
        '
        'BLayoutControlItem19
        '
        Me.BLayoutControlItem19.Control = Me.BTextEditPercenta2
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(175, 205)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(83, 24)
        Me.BLayoutControlItem19.Text = " dní -"
        Me.BLayoutControlItem19.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem19.TextSize = New System.Drawing.Size(24, 13)
        Me.BLayoutControlItem19.TextToControlDistance = 5
        '
        'BLayoutControlItem20
        '
        Me.BLayoutControlItem20.Control = Me.BLabel3
        Me.BLayoutControlItem20.Location = New System.Drawing.Point(258, 205)
        Me.BLayoutControlItem20.Name = "BLayoutControlItem20"
        Me.BLayoutControlItem20.Size = New System.Drawing.Size(117, 24)
        Me.BLayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem20.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 229)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(93, 24)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(375, 229)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(143, 24)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem21
        '
        Me.BLayoutControlItem21.Control = Me.BLabel4
        Me.BLayoutControlItem21.Location = New System.Drawing.Point(258, 229)
        Me.BLayoutControlItem21.Name = "BLayoutControlItem21"
        Me.BLayoutControlItem21.Size = New System.Drawing.Size(117, 24)
        Me.BLayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem21.TextVisible = False
        '
        'BLayoutControlItem22
        '
        Me.BLayoutControlItem22.Control = Me.BTextEditDni3
        Me.BLayoutControlItem22.Location = New System.Drawing.Point(93, 229)
        Me.BLayoutControlItem22.Name = "BLayoutControlItem22"
        Me.BLayoutControlItem22.Size = New System.Drawing.Size(82, 24)
        Me.BLayoutControlItem22.Text = "Nad"
        Me.BLayoutControlItem22.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem22.TextSize = New System.Drawing.Size(19, 13)
        Me.BLayoutControlItem22.TextToControlDistance = 5
        '
        'BLayoutControlItem23
        '
        Me.BLayoutControlItem23.Control = Me.BTextEditPercenta3
        Me.BLayoutControlItem23.Location = New System.Drawing.Point(175, 229)
        Me.BLayoutControlItem23.Name = "BLayoutControlItem23"
        Me.BLayoutControlItem23.Size = New System.Drawing.Size(83, 24)
        Me.BLayoutControlItem23.Text = " dní -"
        Me.BLayoutControlItem23.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem23.TextSize = New System.Drawing.Size(24, 13)
        Me.BLayoutControlItem23.TextToControlDistance = 5
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 253)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(518, 10)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem24
        '
        Me.BLayoutControlItem24.Control = Me.BCheckEditDanOprPol
        Me.BLayoutControlItem24.Location = New System.Drawing.Point(93, 263)
        Me.BLayoutControlItem24.Name = "BLayoutControlItem24"
        Me.BLayoutControlItem24.Size = New System.Drawing.Size(327, 24)
        Me.BLayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem24.TextVisible = False
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 263)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(93, 24)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(420, 263)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(98, 24)
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem25
        '
        Me.BLayoutControlItem25.Control = Me.BLabel5
        Me.BLayoutControlItem25.Location = New System.Drawing.Point(0, 314)
        Me.BLayoutControlItem25.Name = "BLayoutControlItem25"
        Me.BLayoutControlItem25.Size = New System.Drawing.Size(518, 80)
        Me.BLayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem25.TextVisible = False
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(0, 287)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(518, 27)
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.AllowHotTrack = False
        Me.SimpleSeparator2.Location = New System.Drawing.Point(0, 116)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(518, 1)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(168, 29)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(350, 29)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemLUCisloFA1
        '
        Me.BLayoutControlItemLUCisloFA1.Control = Me.BTextEditCisloFa1
        Me.BLayoutControlItemLUCisloFA1.Location = New System.Drawing.Point(168, 58)
        Me.BLayoutControlItemLUCisloFA1.Name = "BLayoutControlItemLUCisloFA1"
        Me.BLayoutControlItemLUCisloFA1.Size = New System.Drawing.Size(97, 29)
        Me.BLayoutControlItemLUCisloFA1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemLUCisloFA1.TextVisible = False
        '
        'BLayoutControlItemLUCisloFA2
        '
        Me.BLayoutControlItemLUCisloFA2.Control = Me.BTextEditCisloFa2
        Me.BLayoutControlItemLUCisloFA2.Location = New System.Drawing.Point(289, 58)
        Me.BLayoutControlItemLUCisloFA2.Name = "BLayoutControlItemLUCisloFA2"
        Me.BLayoutControlItemLUCisloFA2.Size = New System.Drawing.Size(98, 29)
        Me.BLayoutControlItemLUCisloFA2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemLUCisloFA2.TextVisible = False
        '
        'BLayoutControlItemPomlcka1
        '
        Me.BLayoutControlItemPomlcka1.Control = Me.BLabel6
        Me.BLayoutControlItemPomlcka1.Location = New System.Drawing.Point(265, 58)
        Me.BLayoutControlItemPomlcka1.Name = "BLayoutControlItemPomlcka1"
        Me.BLayoutControlItemPomlcka1.Size = New System.Drawing.Size(24, 29)
        Me.BLayoutControlItemPomlcka1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPomlcka1.TextVisible = False
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(387, 58)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(131, 29)
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'FormGenOprPol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(538, 459)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "FormGenOprPol"
        Me.Text = "Tvorba opravných položiek"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BTextEditCisloFa2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloFa1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDanOprPol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPercenta3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDni3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPercenta2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDni2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPercenta1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDni1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUctovnyDoklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditFirma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDokladu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetMD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumUctovnejUzavierky.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumUctovnejUzavierky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemLUDatum1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPomlcka2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemLUDatum2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemLUFirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemLUCisloFA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemLUCisloFA2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPomlcka1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOK As Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemOK As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumUctovnejUzavierky As Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditUcetMD As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumDokladu As Fw.Win.bDateEdit
    Friend WithEvents BLookUpEditUcetDL As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents RadioButtonFirma As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonFaktura As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonOznaceneX As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonDatumSplat As System.Windows.Forms.RadioButton
    Friend WithEvents BTextEditCisloDokladu As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditFirma As Fw.Win.bLookUpEditXpc
    Friend WithEvents BDateEditDatum2 As Fw.Win.bDateEdit
    Friend WithEvents BLabel1 As Fw.Win.bLabel
    Friend WithEvents BDateEditDatum1 As Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemLUDatum1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPomlcka2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemLUDatum2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemLUFirma As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditUctovnyDoklad As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLabel2 As Fw.Win.bLabel
    Friend WithEvents BTextEditPercenta1 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditDni1 As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLabel4 As Fw.Win.bLabel
    Friend WithEvents BLabel3 As Fw.Win.bLabel
    Friend WithEvents BTextEditPercenta2 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditDni2 As Fw.Win.bTextEdit
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem18 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem19 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem20 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem21 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLabel5 As Fw.Win.bLabel
    Friend WithEvents BCheckEditDanOprPol As Fw.Win.bCheckEdit
    Friend WithEvents BTextEditPercenta3 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditDni3 As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem22 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem23 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem24 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem25 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BTextEditCisloFa2 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditCisloFa1 As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemLUCisloFA1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemLUCisloFA2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLabel6 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLayoutControlItemPomlcka1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem17 As DevExpress.XtraLayout.EmptySpaceItem
End Class
