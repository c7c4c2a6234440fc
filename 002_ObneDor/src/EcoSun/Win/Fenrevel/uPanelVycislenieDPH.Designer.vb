Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelVycislenieDPH
    Inherits ObneDor.Fw.Win.bPanelData

    'UserControl overrides dispose to clean up the component list.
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditHodnotaZalohy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZalohaPercento = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSpoluZlavy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckButtonVCm = New ObneDor.Fw.Win.bCheckButton()
        Me.BCalcEditCelkom = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDph = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZaklad = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZakladNulova = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCelkomZnizena = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCelkomZakladna = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDPHZnizena = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDPHZakladana = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZakladZnizena = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZakladZakladna = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SimpleLabelItem8 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem9 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem6 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lblCelkom = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlZakladZakladna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlDphZnizena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlZakladZnizena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlZakladNulova = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlZaklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlDph = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlDphZakladna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlCelkomZakladna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlCelkomZnizena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlCelkom = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemVcm = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemCM = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItemSpoluZlavy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemSpoluZlavy = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemZalohaPercento = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemZaloha = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemZalohaHodnota = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelCena1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditHodnotaZalohy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZalohaPercento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSpoluZlavy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCelkom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZaklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZakladNulova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCelkomZnizena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCelkomZakladna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDPHZnizena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDPHZakladana.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZakladZnizena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZakladZakladna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCelkom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlZakladZakladna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlDphZnizena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlZakladZnizena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlZakladNulova, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlZaklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlDph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlDphZakladna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlCelkomZakladna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlCelkomZnizena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlCelkom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVcm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemCM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSpoluZlavy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemSpoluZlavy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZalohaPercento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZaloha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZalohaHodnota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelCena1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHodnotaZalohy)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZalohaPercento)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSpoluZlavy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckButtonVCm)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCelkom)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDph)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZakladNulova)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCelkomZnizena)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCelkomZakladna)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDPHZnizena)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDPHZakladana)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZakladZnizena)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZakladZakladna)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(765, 524, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(477, 209)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCalcEditHodnotaZalohy
        '
        Me.BCalcEditHodnotaZalohy.EnterIndex = 0
        Me.BCalcEditHodnotaZalohy.EnterStop = False
        Me.BCalcEditHodnotaZalohy.HodnotaAutomatickyPamatat = False
        Me.BCalcEditHodnotaZalohy.Location = New System.Drawing.Point(158, 159)
        Me.BCalcEditHodnotaZalohy.Name = "BCalcEditHodnotaZalohy"
        Me.BCalcEditHodnotaZalohy.NemenitDisabledColor = True
        Me.BCalcEditHodnotaZalohy.NezobrazovatKalkulacku = True
        Me.BCalcEditHodnotaZalohy.NezobrazovatNulu = True
        Me.BCalcEditHodnotaZalohy.Properties.ReadOnly = True
        Me.BCalcEditHodnotaZalohy.Size = New System.Drawing.Size(75, 20)
        Me.BCalcEditHodnotaZalohy.StyleController = Me.BLayoutControl1
        Me.BCalcEditHodnotaZalohy.TabIndex = 25
        Me.BCalcEditHodnotaZalohy.TabStop = False
        Me.BCalcEditHodnotaZalohy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZalohaPercento
        '
        Me.BCalcEditZalohaPercento.EnterIndex = 0
        Me.BCalcEditZalohaPercento.EnterStop = False
        Me.BCalcEditZalohaPercento.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZalohaPercento.Location = New System.Drawing.Point(69, 159)
        Me.BCalcEditZalohaPercento.Name = "BCalcEditZalohaPercento"
        Me.BCalcEditZalohaPercento.NemenitDisabledColor = True
        Me.BCalcEditZalohaPercento.NezobrazovatKalkulacku = True
        Me.BCalcEditZalohaPercento.NezobrazovatNulu = True
        Me.BCalcEditZalohaPercento.Properties.ReadOnly = True
        Me.BCalcEditZalohaPercento.Size = New System.Drawing.Size(63, 20)
        Me.BCalcEditZalohaPercento.StyleController = Me.BLayoutControl1
        Me.BCalcEditZalohaPercento.TabIndex = 24
        Me.BCalcEditZalohaPercento.TabStop = False
        Me.BCalcEditZalohaPercento.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSpoluZlavy
        '
        Me.BCalcEditSpoluZlavy.EnterIndex = 0
        Me.BCalcEditSpoluZlavy.EnterStop = False
        Me.BCalcEditSpoluZlavy.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSpoluZlavy.Location = New System.Drawing.Point(158, 127)
        Me.BCalcEditSpoluZlavy.Name = "BCalcEditSpoluZlavy"
        Me.BCalcEditSpoluZlavy.NemenitDisabledColor = True
        Me.BCalcEditSpoluZlavy.NezobrazovatKalkulacku = True
        Me.BCalcEditSpoluZlavy.NezobrazovatNulu = True
        Me.BCalcEditSpoluZlavy.Size = New System.Drawing.Size(75, 20)
        Me.BCalcEditSpoluZlavy.StyleController = Me.BLayoutControl1
        Me.BCalcEditSpoluZlavy.TabIndex = 23
        Me.BCalcEditSpoluZlavy.TabStop = False
        Me.BCalcEditSpoluZlavy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckButtonVCm
        '
        Me.BCheckButtonVCm.EnterMoveNextControl = True
        Me.BCheckButtonVCm.Location = New System.Drawing.Point(334, 127)
        Me.BCheckButtonVCm.Name = "BCheckButtonVCm"
        Me.BCheckButtonVCm.Size = New System.Drawing.Size(103, 22)
        Me.BCheckButtonVCm.StyleController = Me.BLayoutControl1
        Me.BCheckButtonVCm.TabIndex = 22
        Me.BCheckButtonVCm.Text = "Zobraziť v EUR"
        '
        'BCalcEditCelkom
        '
        Me.BCalcEditCelkom.EnterIndex = 0
        Me.BCalcEditCelkom.EnterMoveNextControl = True
        Me.BCalcEditCelkom.EnterStop = False
        Me.BCalcEditCelkom.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCelkom.Location = New System.Drawing.Point(334, 95)
        Me.BCalcEditCelkom.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCalcEditCelkom.Name = "BCalcEditCelkom"
        Me.BCalcEditCelkom.NemenitDisabledColor = True
        Me.BCalcEditCelkom.NezobrazovatKalkulacku = True
        Me.BCalcEditCelkom.NezobrazovatNulu = True
        Me.BCalcEditCelkom.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BCalcEditCelkom.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditCelkom.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditCelkom.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCelkom.Size = New System.Drawing.Size(103, 20)
        Me.BCalcEditCelkom.StyleController = Me.BLayoutControl1
        Me.BCalcEditCelkom.TabIndex = 20
        Me.BCalcEditCelkom.TabStop = False
        Me.BCalcEditCelkom.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDph
        '
        Me.BCalcEditDph.EnterIndex = 0
        Me.BCalcEditDph.EnterMoveNextControl = True
        Me.BCalcEditDph.EnterStop = False
        Me.BCalcEditDph.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDph.Location = New System.Drawing.Point(334, 63)
        Me.BCalcEditDph.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCalcEditDph.Name = "BCalcEditDph"
        Me.BCalcEditDph.NemenitDisabledColor = True
        Me.BCalcEditDph.NezobrazovatKalkulacku = True
        Me.BCalcEditDph.NezobrazovatNulu = True
        Me.BCalcEditDph.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditDph.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditDph.Size = New System.Drawing.Size(103, 20)
        Me.BCalcEditDph.StyleController = Me.BLayoutControl1
        Me.BCalcEditDph.TabIndex = 20
        Me.BCalcEditDph.TabStop = False
        Me.BCalcEditDph.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZaklad
        '
        Me.BCalcEditZaklad.EnterIndex = 0
        Me.BCalcEditZaklad.EnterMoveNextControl = True
        Me.BCalcEditZaklad.EnterStop = False
        Me.BCalcEditZaklad.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZaklad.Location = New System.Drawing.Point(334, 31)
        Me.BCalcEditZaklad.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCalcEditZaklad.Name = "BCalcEditZaklad"
        Me.BCalcEditZaklad.NemenitDisabledColor = True
        Me.BCalcEditZaklad.NezobrazovatKalkulacku = True
        Me.BCalcEditZaklad.NezobrazovatNulu = True
        Me.BCalcEditZaklad.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BCalcEditZaklad.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditZaklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditZaklad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditZaklad.Size = New System.Drawing.Size(103, 20)
        Me.BCalcEditZaklad.StyleController = Me.BLayoutControl1
        Me.BCalcEditZaklad.TabIndex = 21
        Me.BCalcEditZaklad.TabStop = False
        Me.BCalcEditZaklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZakladNulova
        '
        Me.BCalcEditZakladNulova.EnterIndex = 0
        Me.BCalcEditZakladNulova.EnterMoveNextControl = True
        Me.BCalcEditZakladNulova.EnterStop = False
        Me.BCalcEditZakladNulova.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZakladNulova.Location = New System.Drawing.Point(243, 31)
        Me.BCalcEditZakladNulova.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCalcEditZakladNulova.Name = "BCalcEditZakladNulova"
        Me.BCalcEditZakladNulova.NemenitDisabledColor = True
        Me.BCalcEditZakladNulova.NezobrazovatKalkulacku = True
        Me.BCalcEditZakladNulova.NezobrazovatNulu = True
        Me.BCalcEditZakladNulova.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditZakladNulova.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditZakladNulova.Size = New System.Drawing.Size(81, 20)
        Me.BCalcEditZakladNulova.StyleController = Me.BLayoutControl1
        Me.BCalcEditZakladNulova.TabIndex = 20
        Me.BCalcEditZakladNulova.TabStop = False
        Me.BCalcEditZakladNulova.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCelkomZnizena
        '
        Me.BCalcEditCelkomZnizena.EnterIndex = 0
        Me.BCalcEditCelkomZnizena.EnterMoveNextControl = True
        Me.BCalcEditCelkomZnizena.EnterStop = False
        Me.BCalcEditCelkomZnizena.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCelkomZnizena.Location = New System.Drawing.Point(158, 95)
        Me.BCalcEditCelkomZnizena.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCalcEditCelkomZnizena.Name = "BCalcEditCelkomZnizena"
        Me.BCalcEditCelkomZnizena.NemenitDisabledColor = True
        Me.BCalcEditCelkomZnizena.NezobrazovatKalkulacku = True
        Me.BCalcEditCelkomZnizena.NezobrazovatNulu = True
        Me.BCalcEditCelkomZnizena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditCelkomZnizena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCelkomZnizena.Size = New System.Drawing.Size(75, 20)
        Me.BCalcEditCelkomZnizena.StyleController = Me.BLayoutControl1
        Me.BCalcEditCelkomZnizena.TabIndex = 20
        Me.BCalcEditCelkomZnizena.TabStop = False
        Me.BCalcEditCelkomZnizena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCelkomZakladna
        '
        Me.BCalcEditCelkomZakladna.EnterIndex = 0
        Me.BCalcEditCelkomZakladna.EnterMoveNextControl = True
        Me.BCalcEditCelkomZakladna.EnterStop = False
        Me.BCalcEditCelkomZakladna.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCelkomZakladna.Location = New System.Drawing.Point(69, 95)
        Me.BCalcEditCelkomZakladna.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCalcEditCelkomZakladna.Name = "BCalcEditCelkomZakladna"
        Me.BCalcEditCelkomZakladna.NemenitDisabledColor = True
        Me.BCalcEditCelkomZakladna.NezobrazovatKalkulacku = True
        Me.BCalcEditCelkomZakladna.NezobrazovatNulu = True
        Me.BCalcEditCelkomZakladna.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditCelkomZakladna.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCelkomZakladna.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditCelkomZakladna.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditCelkomZakladna.Size = New System.Drawing.Size(79, 20)
        Me.BCalcEditCelkomZakladna.StyleController = Me.BLayoutControl1
        Me.BCalcEditCelkomZakladna.TabIndex = 19
        Me.BCalcEditCelkomZakladna.TabStop = False
        Me.BCalcEditCelkomZakladna.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDPHZnizena
        '
        Me.BCalcEditDPHZnizena.EnterIndex = 0
        Me.BCalcEditDPHZnizena.EnterMoveNextControl = True
        Me.BCalcEditDPHZnizena.EnterStop = False
        Me.BCalcEditDPHZnizena.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDPHZnizena.Location = New System.Drawing.Point(158, 63)
        Me.BCalcEditDPHZnizena.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCalcEditDPHZnizena.Name = "BCalcEditDPHZnizena"
        Me.BCalcEditDPHZnizena.NemenitDisabledColor = True
        Me.BCalcEditDPHZnizena.NezobrazovatKalkulacku = True
        Me.BCalcEditDPHZnizena.NezobrazovatNulu = True
        Me.BCalcEditDPHZnizena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditDPHZnizena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditDPHZnizena.Size = New System.Drawing.Size(75, 20)
        Me.BCalcEditDPHZnizena.StyleController = Me.BLayoutControl1
        Me.BCalcEditDPHZnizena.TabIndex = 19
        Me.BCalcEditDPHZnizena.TabStop = False
        Me.BCalcEditDPHZnizena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDPHZakladana
        '
        Me.BCalcEditDPHZakladana.EnterIndex = 0
        Me.BCalcEditDPHZakladana.EnterMoveNextControl = True
        Me.BCalcEditDPHZakladana.EnterStop = False
        Me.BCalcEditDPHZakladana.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDPHZakladana.Location = New System.Drawing.Point(69, 63)
        Me.BCalcEditDPHZakladana.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCalcEditDPHZakladana.Name = "BCalcEditDPHZakladana"
        Me.BCalcEditDPHZakladana.NemenitDisabledColor = True
        Me.BCalcEditDPHZakladana.NezobrazovatKalkulacku = True
        Me.BCalcEditDPHZakladana.NezobrazovatNulu = True
        Me.BCalcEditDPHZakladana.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditDPHZakladana.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditDPHZakladana.Size = New System.Drawing.Size(79, 20)
        Me.BCalcEditDPHZakladana.StyleController = Me.BLayoutControl1
        Me.BCalcEditDPHZakladana.TabIndex = 18
        Me.BCalcEditDPHZakladana.TabStop = False
        Me.BCalcEditDPHZakladana.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZakladZnizena
        '
        Me.BCalcEditZakladZnizena.EnterIndex = 0
        Me.BCalcEditZakladZnizena.EnterMoveNextControl = True
        Me.BCalcEditZakladZnizena.EnterStop = False
        Me.BCalcEditZakladZnizena.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZakladZnizena.Location = New System.Drawing.Point(158, 31)
        Me.BCalcEditZakladZnizena.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCalcEditZakladZnizena.Name = "BCalcEditZakladZnizena"
        Me.BCalcEditZakladZnizena.NemenitDisabledColor = True
        Me.BCalcEditZakladZnizena.NezobrazovatKalkulacku = True
        Me.BCalcEditZakladZnizena.NezobrazovatNulu = True
        Me.BCalcEditZakladZnizena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditZakladZnizena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditZakladZnizena.Size = New System.Drawing.Size(75, 20)
        Me.BCalcEditZakladZnizena.StyleController = Me.BLayoutControl1
        Me.BCalcEditZakladZnizena.TabIndex = 19
        Me.BCalcEditZakladZnizena.TabStop = False
        Me.BCalcEditZakladZnizena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZakladZakladna
        '
        Me.BCalcEditZakladZakladna.EnterIndex = 0
        Me.BCalcEditZakladZakladna.EnterMoveNextControl = True
        Me.BCalcEditZakladZakladna.EnterStop = False
        Me.BCalcEditZakladZakladna.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZakladZakladna.Location = New System.Drawing.Point(69, 31)
        Me.BCalcEditZakladZakladna.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCalcEditZakladZakladna.Name = "BCalcEditZakladZakladna"
        Me.BCalcEditZakladZakladna.NemenitDisabledColor = True
        Me.BCalcEditZakladZakladna.NezobrazovatKalkulacku = True
        Me.BCalcEditZakladZakladna.NezobrazovatNulu = True
        Me.BCalcEditZakladZakladna.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditZakladZakladna.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BCalcEditZakladZakladna.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "c"
        Me.BCalcEditZakladZakladna.Size = New System.Drawing.Size(79, 20)
        Me.BCalcEditZakladZakladna.StyleController = Me.BLayoutControl1
        Me.BCalcEditZakladZakladna.TabIndex = 18
        Me.BCalcEditZakladZakladna.TabStop = False
        Me.BCalcEditZakladZakladna.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(477, 209)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem8, Me.SimpleLabelItem9, Me.SimpleLabelItem6, Me.lblCelkom, Me.SimpleLabelItem2, Me.LayoutControlZakladZakladna, Me.LayoutControlDphZnizena, Me.EmptySpaceItem3, Me.LayoutControlZakladZnizena, Me.LayoutControlZakladNulova, Me.LayoutControlZaklad, Me.LayoutControlDph, Me.SimpleLabelItem3, Me.LayoutControlDphZakladna, Me.SimpleLabelItem4, Me.LayoutControlCelkomZakladna, Me.LayoutControlCelkomZnizena, Me.EmptySpaceItem4, Me.LayoutControlCelkom, Me.EmptySpaceItem6, Me.LayoutControlItemVcm, Me.SimpleLabelItemCM, Me.LayoutControlItemSpoluZlavy, Me.SimpleLabelItemSpoluZlavy, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.SimpleLabelItemZalohaPercento, Me.SimpleLabelItemZaloha, Me.SimpleLabelItemZalohaHodnota, Me.EmptySpaceItem5, Me.EmptySpaceItem7})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(477, 209)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'SimpleLabelItem8
        '
        Me.SimpleLabelItem8.AllowHotTrack = False
        Me.SimpleLabelItem8.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem8.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SimpleLabelItem8.CustomizationFormText = "Bez DPH"
        Me.SimpleLabelItem8.Location = New System.Drawing.Point(61, 0)
        Me.SimpleLabelItem8.MaxSize = New System.Drawing.Size(89, 26)
        Me.SimpleLabelItem8.MinSize = New System.Drawing.Size(89, 23)
        Me.SimpleLabelItem8.Name = "SimpleLabelItem8"
        Me.SimpleLabelItem8.Size = New System.Drawing.Size(89, 23)
        Me.SimpleLabelItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem8.Text = "Základná"
        Me.SimpleLabelItem8.TextSize = New System.Drawing.Size(99, 13)
        '
        'SimpleLabelItem9
        '
        Me.SimpleLabelItem9.AllowHotTrack = False
        Me.SimpleLabelItem9.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem9.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SimpleLabelItem9.CustomizationFormText = "S DPH"
        Me.SimpleLabelItem9.Location = New System.Drawing.Point(150, 0)
        Me.SimpleLabelItem9.MaxSize = New System.Drawing.Size(85, 26)
        Me.SimpleLabelItem9.MinSize = New System.Drawing.Size(85, 23)
        Me.SimpleLabelItem9.Name = "SimpleLabelItem9"
        Me.SimpleLabelItem9.Size = New System.Drawing.Size(85, 23)
        Me.SimpleLabelItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem9.Text = "Znížená"
        Me.SimpleLabelItem9.TextSize = New System.Drawing.Size(99, 13)
        '
        'SimpleLabelItem6
        '
        Me.SimpleLabelItem6.AllowHotTrack = False
        Me.SimpleLabelItem6.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem6.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SimpleLabelItem6.CustomizationFormText = "Cena 5"
        Me.SimpleLabelItem6.Location = New System.Drawing.Point(235, 0)
        Me.SimpleLabelItem6.MaxSize = New System.Drawing.Size(91, 26)
        Me.SimpleLabelItem6.MinSize = New System.Drawing.Size(91, 23)
        Me.SimpleLabelItem6.Name = "SimpleLabelItem6"
        Me.SimpleLabelItem6.Size = New System.Drawing.Size(91, 23)
        Me.SimpleLabelItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem6.Text = "Nulová"
        Me.SimpleLabelItem6.TextSize = New System.Drawing.Size(99, 13)
        '
        'lblCelkom
        '
        Me.lblCelkom.AllowHotTrack = False
        Me.lblCelkom.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblCelkom.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblCelkom.CustomizationFormText = "Cena 4"
        Me.lblCelkom.Location = New System.Drawing.Point(326, 0)
        Me.lblCelkom.MaxSize = New System.Drawing.Size(113, 32)
        Me.lblCelkom.MinSize = New System.Drawing.Size(113, 23)
        Me.lblCelkom.Name = "lblCelkom"
        Me.lblCelkom.Size = New System.Drawing.Size(113, 23)
        Me.lblCelkom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblCelkom.Text = "Celkom"
        Me.lblCelkom.TextSize = New System.Drawing.Size(99, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.CustomizationFormText = "Cena 1"
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 23)
        Me.SimpleLabelItem2.MaxSize = New System.Drawing.Size(61, 32)
        Me.SimpleLabelItem2.MinSize = New System.Drawing.Size(61, 32)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(61, 32)
        Me.SimpleLabelItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem2.Text = "Bez DPH"
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlZakladZakladna
        '
        Me.LayoutControlZakladZakladna.Control = Me.BCalcEditZakladZakladna
        Me.LayoutControlZakladZakladna.CustomizationFormText = "LayoutControlZakladZakladna"
        Me.LayoutControlZakladZakladna.Location = New System.Drawing.Point(61, 23)
        Me.LayoutControlZakladZakladna.MaxSize = New System.Drawing.Size(89, 32)
        Me.LayoutControlZakladZakladna.MinSize = New System.Drawing.Size(89, 32)
        Me.LayoutControlZakladZakladna.Name = "LayoutControlZakladZakladna"
        Me.LayoutControlZakladZakladna.Size = New System.Drawing.Size(89, 32)
        Me.LayoutControlZakladZakladna.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlZakladZakladna.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlZakladZakladna.TextVisible = False
        '
        'LayoutControlDphZnizena
        '
        Me.LayoutControlDphZnizena.Control = Me.BCalcEditDPHZnizena
        Me.LayoutControlDphZnizena.CustomizationFormText = "LayoutControlDphZnizena"
        Me.LayoutControlDphZnizena.Location = New System.Drawing.Point(150, 55)
        Me.LayoutControlDphZnizena.MaxSize = New System.Drawing.Size(85, 32)
        Me.LayoutControlDphZnizena.MinSize = New System.Drawing.Size(85, 32)
        Me.LayoutControlDphZnizena.Name = "LayoutControlDphZnizena"
        Me.LayoutControlDphZnizena.Size = New System.Drawing.Size(85, 32)
        Me.LayoutControlDphZnizena.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlDphZnizena.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlDphZnizena.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(235, 55)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(91, 32)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlZakladZnizena
        '
        Me.LayoutControlZakladZnizena.Control = Me.BCalcEditZakladZnizena
        Me.LayoutControlZakladZnizena.CustomizationFormText = "LayoutControlZakladZnizena"
        Me.LayoutControlZakladZnizena.Location = New System.Drawing.Point(150, 23)
        Me.LayoutControlZakladZnizena.MaxSize = New System.Drawing.Size(85, 32)
        Me.LayoutControlZakladZnizena.MinSize = New System.Drawing.Size(85, 32)
        Me.LayoutControlZakladZnizena.Name = "LayoutControlZakladZnizena"
        Me.LayoutControlZakladZnizena.Size = New System.Drawing.Size(85, 32)
        Me.LayoutControlZakladZnizena.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlZakladZnizena.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlZakladZnizena.TextVisible = False
        '
        'LayoutControlZakladNulova
        '
        Me.LayoutControlZakladNulova.Control = Me.BCalcEditZakladNulova
        Me.LayoutControlZakladNulova.CustomizationFormText = "LayoutControlZakladNulova"
        Me.LayoutControlZakladNulova.Location = New System.Drawing.Point(235, 23)
        Me.LayoutControlZakladNulova.MaxSize = New System.Drawing.Size(91, 32)
        Me.LayoutControlZakladNulova.MinSize = New System.Drawing.Size(91, 32)
        Me.LayoutControlZakladNulova.Name = "LayoutControlZakladNulova"
        Me.LayoutControlZakladNulova.Size = New System.Drawing.Size(91, 32)
        Me.LayoutControlZakladNulova.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlZakladNulova.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlZakladNulova.TextVisible = False
        '
        'LayoutControlZaklad
        '
        Me.LayoutControlZaklad.Control = Me.BCalcEditZaklad
        Me.LayoutControlZaklad.CustomizationFormText = "LayoutControlZaklad"
        Me.LayoutControlZaklad.Location = New System.Drawing.Point(326, 23)
        Me.LayoutControlZaklad.MaxSize = New System.Drawing.Size(113, 32)
        Me.LayoutControlZaklad.MinSize = New System.Drawing.Size(113, 32)
        Me.LayoutControlZaklad.Name = "LayoutControlZaklad"
        Me.LayoutControlZaklad.Size = New System.Drawing.Size(113, 32)
        Me.LayoutControlZaklad.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlZaklad.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlZaklad.TextVisible = False
        '
        'LayoutControlDph
        '
        Me.LayoutControlDph.Control = Me.BCalcEditDph
        Me.LayoutControlDph.CustomizationFormText = "LayoutControlDph"
        Me.LayoutControlDph.Location = New System.Drawing.Point(326, 55)
        Me.LayoutControlDph.MaxSize = New System.Drawing.Size(113, 32)
        Me.LayoutControlDph.MinSize = New System.Drawing.Size(113, 32)
        Me.LayoutControlDph.Name = "LayoutControlDph"
        Me.LayoutControlDph.Size = New System.Drawing.Size(113, 32)
        Me.LayoutControlDph.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlDph.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlDph.TextVisible = False
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.CustomizationFormText = "Cena 2"
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 55)
        Me.SimpleLabelItem3.MaxSize = New System.Drawing.Size(61, 32)
        Me.SimpleLabelItem3.MinSize = New System.Drawing.Size(61, 32)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(61, 32)
        Me.SimpleLabelItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem3.Text = "DPH"
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlDphZakladna
        '
        Me.LayoutControlDphZakladna.Control = Me.BCalcEditDPHZakladana
        Me.LayoutControlDphZakladna.CustomizationFormText = "LayoutControlDphZakladna"
        Me.LayoutControlDphZakladna.Location = New System.Drawing.Point(61, 55)
        Me.LayoutControlDphZakladna.MaxSize = New System.Drawing.Size(89, 32)
        Me.LayoutControlDphZakladna.MinSize = New System.Drawing.Size(89, 32)
        Me.LayoutControlDphZakladna.Name = "LayoutControlDphZakladna"
        Me.LayoutControlDphZakladna.Size = New System.Drawing.Size(89, 32)
        Me.LayoutControlDphZakladna.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlDphZakladna.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlDphZakladna.TextVisible = False
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AllowHotTrack = False
        Me.SimpleLabelItem4.CustomizationFormText = "Cena 3"
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 87)
        Me.SimpleLabelItem4.MaxSize = New System.Drawing.Size(61, 32)
        Me.SimpleLabelItem4.MinSize = New System.Drawing.Size(61, 32)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(61, 32)
        Me.SimpleLabelItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem4.Text = "Spolu"
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlCelkomZakladna
        '
        Me.LayoutControlCelkomZakladna.Control = Me.BCalcEditCelkomZakladna
        Me.LayoutControlCelkomZakladna.CustomizationFormText = "LayoutControlCelkomZakladna"
        Me.LayoutControlCelkomZakladna.Location = New System.Drawing.Point(61, 87)
        Me.LayoutControlCelkomZakladna.MaxSize = New System.Drawing.Size(89, 32)
        Me.LayoutControlCelkomZakladna.MinSize = New System.Drawing.Size(89, 32)
        Me.LayoutControlCelkomZakladna.Name = "LayoutControlCelkomZakladna"
        Me.LayoutControlCelkomZakladna.Size = New System.Drawing.Size(89, 32)
        Me.LayoutControlCelkomZakladna.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlCelkomZakladna.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlCelkomZakladna.TextVisible = False
        '
        'LayoutControlCelkomZnizena
        '
        Me.LayoutControlCelkomZnizena.Control = Me.BCalcEditCelkomZnizena
        Me.LayoutControlCelkomZnizena.CustomizationFormText = "LayoutControlCelkomZnizena"
        Me.LayoutControlCelkomZnizena.Location = New System.Drawing.Point(150, 87)
        Me.LayoutControlCelkomZnizena.MaxSize = New System.Drawing.Size(85, 32)
        Me.LayoutControlCelkomZnizena.MinSize = New System.Drawing.Size(85, 32)
        Me.LayoutControlCelkomZnizena.Name = "LayoutControlCelkomZnizena"
        Me.LayoutControlCelkomZnizena.Size = New System.Drawing.Size(85, 32)
        Me.LayoutControlCelkomZnizena.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlCelkomZnizena.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlCelkomZnizena.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(235, 87)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(91, 32)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlCelkom
        '
        Me.LayoutControlCelkom.Control = Me.BCalcEditCelkom
        Me.LayoutControlCelkom.CustomizationFormText = "LayoutControlCelkom"
        Me.LayoutControlCelkom.Location = New System.Drawing.Point(326, 87)
        Me.LayoutControlCelkom.MaxSize = New System.Drawing.Size(113, 32)
        Me.LayoutControlCelkom.MinSize = New System.Drawing.Size(113, 32)
        Me.LayoutControlCelkom.Name = "LayoutControlCelkom"
        Me.LayoutControlCelkom.Size = New System.Drawing.Size(113, 32)
        Me.LayoutControlCelkom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlCelkom.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlCelkom.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(439, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(32, 151)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemVcm
        '
        Me.LayoutControlItemVcm.Control = Me.BCheckButtonVCm
        Me.LayoutControlItemVcm.Location = New System.Drawing.Point(326, 119)
        Me.LayoutControlItemVcm.MaxSize = New System.Drawing.Size(113, 32)
        Me.LayoutControlItemVcm.MinSize = New System.Drawing.Size(113, 32)
        Me.LayoutControlItemVcm.Name = "LayoutControlItemVcm"
        Me.LayoutControlItemVcm.Size = New System.Drawing.Size(113, 32)
        Me.LayoutControlItemVcm.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemVcm.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemVcm.TextVisible = False
        '
        'SimpleLabelItemCM
        '
        Me.SimpleLabelItemCM.AllowHotTrack = False
        Me.SimpleLabelItemCM.CustomizationFormText = "Cena 2"
        Me.SimpleLabelItemCM.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemCM.MaxSize = New System.Drawing.Size(61, 32)
        Me.SimpleLabelItemCM.MinSize = New System.Drawing.Size(61, 23)
        Me.SimpleLabelItemCM.Name = "SimpleLabelItemCM"
        Me.SimpleLabelItemCM.Size = New System.Drawing.Size(61, 23)
        Me.SimpleLabelItemCM.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItemCM.Text = "CZK"
        Me.SimpleLabelItemCM.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItemSpoluZlavy
        '
        Me.LayoutControlItemSpoluZlavy.Control = Me.BCalcEditSpoluZlavy
        Me.LayoutControlItemSpoluZlavy.Location = New System.Drawing.Point(150, 119)
        Me.LayoutControlItemSpoluZlavy.Name = "LayoutControlItemSpoluZlavy"
        Me.LayoutControlItemSpoluZlavy.Size = New System.Drawing.Size(85, 32)
        Me.LayoutControlItemSpoluZlavy.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemSpoluZlavy.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemSpoluZlavy.TextToControlDistance = 0
        Me.LayoutControlItemSpoluZlavy.TextVisible = False
        '
        'SimpleLabelItemSpoluZlavy
        '
        Me.SimpleLabelItemSpoluZlavy.AllowHotTrack = False
        Me.SimpleLabelItemSpoluZlavy.Location = New System.Drawing.Point(0, 119)
        Me.SimpleLabelItemSpoluZlavy.MaxSize = New System.Drawing.Size(150, 32)
        Me.SimpleLabelItemSpoluZlavy.MinSize = New System.Drawing.Size(150, 32)
        Me.SimpleLabelItemSpoluZlavy.Name = "SimpleLabelItemSpoluZlavy"
        Me.SimpleLabelItemSpoluZlavy.Size = New System.Drawing.Size(150, 32)
        Me.SimpleLabelItemSpoluZlavy.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItemSpoluZlavy.Text = "Spolu zľavy bez DPH"
        Me.SimpleLabelItemSpoluZlavy.TextSize = New System.Drawing.Size(99, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(235, 119)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(91, 32)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 181)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(471, 22)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemZalohaPercento
        '
        Me.SimpleLabelItemZalohaPercento.Control = Me.BCalcEditZalohaPercento
        Me.SimpleLabelItemZalohaPercento.Location = New System.Drawing.Point(61, 151)
        Me.SimpleLabelItemZalohaPercento.Name = "SimpleLabelItemZalohaPercento"
        Me.SimpleLabelItemZalohaPercento.Size = New System.Drawing.Size(89, 30)
        Me.SimpleLabelItemZalohaPercento.Text = "%"
        Me.SimpleLabelItemZalohaPercento.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemZalohaPercento.TextLocation = DevExpress.Utils.Locations.Right
        Me.SimpleLabelItemZalohaPercento.TextSize = New System.Drawing.Size(11, 13)
        Me.SimpleLabelItemZalohaPercento.TextToControlDistance = 5
        '
        'SimpleLabelItemZaloha
        '
        Me.SimpleLabelItemZaloha.AllowHotTrack = False
        Me.SimpleLabelItemZaloha.Location = New System.Drawing.Point(0, 151)
        Me.SimpleLabelItemZaloha.Name = "SimpleLabelItemZaloha"
        Me.SimpleLabelItemZaloha.Size = New System.Drawing.Size(61, 30)
        Me.SimpleLabelItemZaloha.Text = "Záloha"
        Me.SimpleLabelItemZaloha.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemZaloha.TextSize = New System.Drawing.Size(32, 13)
        '
        'SimpleLabelItemZalohaHodnota
        '
        Me.SimpleLabelItemZalohaHodnota.Control = Me.BCalcEditHodnotaZalohy
        Me.SimpleLabelItemZalohaHodnota.Location = New System.Drawing.Point(150, 151)
        Me.SimpleLabelItemZalohaHodnota.Name = "SimpleLabelItemZalohaHodnota"
        Me.SimpleLabelItemZalohaHodnota.Size = New System.Drawing.Size(85, 30)
        Me.SimpleLabelItemZalohaHodnota.Text = "hodnota zálohy z ceny"
        Me.SimpleLabelItemZalohaHodnota.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemZalohaHodnota.TextSize = New System.Drawing.Size(0, 0)
        Me.SimpleLabelItemZalohaHodnota.TextToControlDistance = 0
        Me.SimpleLabelItemZalohaHodnota.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(439, 151)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(32, 30)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(235, 151)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(204, 30)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelCena1
        '
        Me.SimpleLabelCena1.AllowHotTrack = False
        Me.SimpleLabelCena1.CustomizationFormText = "Cena 1"
        Me.SimpleLabelCena1.Location = New System.Drawing.Point(0, 26)
        Me.SimpleLabelCena1.Name = "SimpleLabelCena1"
        Me.SimpleLabelCena1.Size = New System.Drawing.Size(99, 32)
        Me.SimpleLabelCena1.Text = "Cena 1"
        Me.SimpleLabelCena1.TextSize = New System.Drawing.Size(61, 16)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.CustomizationFormText = "Cena 1"
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 26)
        Me.SimpleLabelItem1.Name = "SimpleLabelCena1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(99, 32)
        Me.SimpleLabelItem1.Text = "Cena 1"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(61, 16)
        '
        'uPanelVycislenieDPH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "uPanelVycislenieDPH"
        Me.Size = New System.Drawing.Size(477, 209)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditHodnotaZalohy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZalohaPercento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSpoluZlavy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZakladNulova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCelkomZnizena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCelkomZakladna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDPHZnizena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDPHZakladana.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZakladZnizena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZakladZakladna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCelkom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlZakladZakladna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlDphZnizena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlZakladZnizena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlZakladNulova, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlZaklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlDph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlDphZakladna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlCelkomZakladna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlCelkomZnizena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlCelkom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVcm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemCM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSpoluZlavy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemSpoluZlavy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemZalohaPercento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemZaloha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemZalohaHodnota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelCena1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditZakladZnizena As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZakladZakladna As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlZakladZakladna As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlZakladZnizena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelCena1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCalcEditDPHZakladana As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlDphZakladna As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDPHZnizena As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlDphZnizena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCelkomZakladna As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlCelkomZakladna As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCelkomZnizena As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlCelkomZnizena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditZakladNulova As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlZakladNulova As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditZaklad As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlZaklad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDph As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlDph As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCelkom As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlCelkom As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblCelkom As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem6 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem8 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem9 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Public WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckButtonVCm As ObneDor.Fw.Win.bCheckButton
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemVcm As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemCM As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCalcEditSpoluZlavy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemSpoluZlavy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemSpoluZlavy As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItemZaloha As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCalcEditHodnotaZalohy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZalohaPercento As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents SimpleLabelItemZalohaPercento As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemZalohaHodnota As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem

End Class
End Namespace
