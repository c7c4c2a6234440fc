Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TlacakVyplatnePasky
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakVyplatnePasky))
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditNezobrazovatRC = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditHS = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditPracovnyPomer = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BImageComboBoxEditTriedenie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItemTriedenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditPokladna = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLayoutControlItemPokladna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditPaskyMail = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditInyJazyk = New ObneDor.Fw.Win.bCheckEdit()
        Me.LCCheckCudziJazyk = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BImageComboBoxEditCudziJazyk = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LCCudziJazyk = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditRozpisDane = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.esiVCudzomJazyku = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckEditPaskaCB = New ObneDor.Fw.Win.bCheckEdit()
        Me.lciPaskaCB = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.esiPaskaCB = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLookUpEditXnoUcet = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLayoutControlItemUcet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItemUcet = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNezobrazovatRC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPracovnyPomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTriedenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTriedenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPokladna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPokladna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPaskyMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditInyJazyk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCCheckCudziJazyk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditCudziJazyk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCCudziJazyk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRozpisDane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.esiVCudzomJazyku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPaskaCB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPaskaCB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.esiPaskaCB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUcet)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPaskaCB)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditRozpisDane)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditCudziJazyk)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditInyJazyk)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPaskyMail)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTriedenie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPracovnyPomer)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditHS)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNezobrazovatRC)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPokladna)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(874, 91, 650, 400))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem7, Me.EmptySpaceItem1, Me.LayoutControlItemTriedenie, Me.LayoutControlItem2, Me.LCCheckCudziJazyk, Me.LCCudziJazyk, Me.BLayoutControlItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.esiVCudzomJazyku, Me.lciPaskaCB, Me.esiPaskaCB, Me.BLayoutControlItemPokladna, Me.BLayoutControlItemUcet, Me.EmptySpaceItemUcet})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(200, 383)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(32, 13)
        '
        'LayoutControlItem3
        '
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(200, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(200, 383)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(32, 13)
        '
        'BCheckEditNezobrazovatRC
        '
        Me.BCheckEditNezobrazovatRC.EnterIndex = 0
        Me.BCheckEditNezobrazovatRC.EnterMoveNextControl = True
        Me.BCheckEditNezobrazovatRC.EnterStop = False
        Me.BCheckEditNezobrazovatRC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNezobrazovatRC, "BCheckEditNezobrazovatRC")
        Me.BCheckEditNezobrazovatRC.Name = "BCheckEditNezobrazovatRC"
        Me.BCheckEditNezobrazovatRC.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditNezobrazovatRC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNezobrazovatRC.Properties.Caption = resources.GetString("BCheckEditNezobrazovatRC.Properties.Caption")
        Me.BCheckEditNezobrazovatRC.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckEditNezobrazovatRC
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(155, 30)
        Me.LayoutControlItem7.TextVisible = False
        '
        'BCheckedComboBoxEditHS
        '
        Me.BCheckedComboBoxEditHS.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditHS, "BCheckedComboBoxEditHS")
        Me.BCheckedComboBoxEditHS.Name = "BCheckedComboBoxEditHS"
        Me.BCheckedComboBoxEditHS.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditHS.NoUpAndDown = False
        Me.BCheckedComboBoxEditHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditHS.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCheckedComboBoxEditHS
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(391, 30)
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(108, 13)
        '
        'BCheckedComboBoxEditPracovnyPomer
        '
        Me.BCheckedComboBoxEditPracovnyPomer.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPracovnyPomer.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditPracovnyPomer, "BCheckedComboBoxEditPracovnyPomer")
        Me.BCheckedComboBoxEditPracovnyPomer.Name = "BCheckedComboBoxEditPracovnyPomer"
        Me.BCheckedComboBoxEditPracovnyPomer.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPracovnyPomer.NoUpAndDown = False
        Me.BCheckedComboBoxEditPracovnyPomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditPracovnyPomer.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditPracovnyPomer.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCheckedComboBoxEditPracovnyPomer
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(391, 30)
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(108, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(391, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(210, 90)
        '
        'BImageComboBoxEditTriedenie
        '
        Me.BImageComboBoxEditTriedenie.EnterIndex = 0
        Me.BImageComboBoxEditTriedenie.EnterStop = False
        Me.BImageComboBoxEditTriedenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditTriedenie, "BImageComboBoxEditTriedenie")
        Me.BImageComboBoxEditTriedenie.Name = "BImageComboBoxEditTriedenie"
        Me.BImageComboBoxEditTriedenie.NoUpAndDown = True
        Me.BImageComboBoxEditTriedenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditTriedenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditTriedenie.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItemTriedenie
        '
        Me.LayoutControlItemTriedenie.Control = Me.BImageComboBoxEditTriedenie
        Me.LayoutControlItemTriedenie.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemTriedenie.Name = "LayoutControlItemTriedenie"
        Me.LayoutControlItemTriedenie.Size = New System.Drawing.Size(391, 30)
        resources.ApplyResources(Me.LayoutControlItemTriedenie, "LayoutControlItemTriedenie")
        Me.LayoutControlItemTriedenie.TextSize = New System.Drawing.Size(108, 13)
        '
        'BLookUpEditPokladna
        '
        Me.BLookUpEditPokladna.DajLenPrezeranie = False
        Me.BLookUpEditPokladna.EditValueObject = Nothing
        Me.BLookUpEditPokladna.EnterIndex = 0
        Me.BLookUpEditPokladna.EnterStop = False
        Me.BLookUpEditPokladna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPokladna, "BLookUpEditPokladna")
        Me.BLookUpEditPokladna.Name = "BLookUpEditPokladna"
        Me.BLookUpEditPokladna.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPokladna.NoUpAndDown = True
        Me.BLookUpEditPokladna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPokladna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPokladna.Properties.NullText = resources.GetString("BLookUpEditPokladna.Properties.NullText")
        Me.BLookUpEditPokladna.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPokladna.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItemPokladna
        '
        Me.BLayoutControlItemPokladna.Control = Me.BLookUpEditPokladna
        Me.BLayoutControlItemPokladna.Location = New System.Drawing.Point(0, 240)
        Me.BLayoutControlItemPokladna.Name = "BLayoutControlItemPokladna"
        Me.BLayoutControlItemPokladna.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemPokladna.Size = New System.Drawing.Size(601, 24)
        resources.ApplyResources(Me.BLayoutControlItemPokladna, "BLayoutControlItemPokladna")
        Me.BLayoutControlItemPokladna.TextSize = New System.Drawing.Size(108, 13)
        Me.BLayoutControlItemPokladna.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BCheckEditPaskyMail
        '
        Me.BCheckEditPaskyMail.EnterIndex = 0
        Me.BCheckEditPaskyMail.EnterStop = False
        Me.BCheckEditPaskyMail.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPaskyMail, "BCheckEditPaskyMail")
        Me.BCheckEditPaskyMail.Name = "BCheckEditPaskyMail"
        Me.BCheckEditPaskyMail.Properties.Caption = resources.GetString("BCheckEditPaskyMail.Properties.Caption")
        Me.BCheckEditPaskyMail.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCheckEditPaskyMail
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(254, 30)
        Me.LayoutControlItem2.TextVisible = False
        '
        'BCheckEditInyJazyk
        '
        Me.BCheckEditInyJazyk.EnterIndex = 0
        Me.BCheckEditInyJazyk.EnterStop = False
        Me.BCheckEditInyJazyk.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditInyJazyk, "BCheckEditInyJazyk")
        Me.BCheckEditInyJazyk.Name = "BCheckEditInyJazyk"
        Me.BCheckEditInyJazyk.Properties.Caption = resources.GetString("BCheckEditInyJazyk.Properties.Caption")
        Me.BCheckEditInyJazyk.StyleController = Me.BLayoutControl1
        '
        'LCCheckCudziJazyk
        '
        Me.LCCheckCudziJazyk.Control = Me.BCheckEditInyJazyk
        Me.LCCheckCudziJazyk.Location = New System.Drawing.Point(0, 180)
        Me.LCCheckCudziJazyk.Name = "LCCheckCudziJazyk"
        Me.LCCheckCudziJazyk.Size = New System.Drawing.Size(213, 30)
        Me.LCCheckCudziJazyk.TextVisible = False
        '
        'BImageComboBoxEditCudziJazyk
        '
        Me.BImageComboBoxEditCudziJazyk.EnterIndex = 0
        Me.BImageComboBoxEditCudziJazyk.EnterStop = False
        Me.BImageComboBoxEditCudziJazyk.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditCudziJazyk, "BImageComboBoxEditCudziJazyk")
        Me.BImageComboBoxEditCudziJazyk.Name = "BImageComboBoxEditCudziJazyk"
        Me.BImageComboBoxEditCudziJazyk.NoUpAndDown = True
        Me.BImageComboBoxEditCudziJazyk.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditCudziJazyk.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditCudziJazyk.StyleController = Me.BLayoutControl1
        '
        'LCCudziJazyk
        '
        Me.LCCudziJazyk.Control = Me.BImageComboBoxEditCudziJazyk
        Me.LCCudziJazyk.Location = New System.Drawing.Point(0, 288)
        Me.LCCudziJazyk.Name = "LCCudziJazyk"
        Me.LCCudziJazyk.Size = New System.Drawing.Size(601, 95)
        resources.ApplyResources(Me.LCCudziJazyk, "LCCudziJazyk")
        Me.LCCudziJazyk.TextSize = New System.Drawing.Size(108, 13)
        Me.LCCudziJazyk.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BCheckEditRozpisDane
        '
        Me.BCheckEditRozpisDane.EnterIndex = 0
        Me.BCheckEditRozpisDane.EnterStop = False
        Me.BCheckEditRozpisDane.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditRozpisDane, "BCheckEditRozpisDane")
        Me.BCheckEditRozpisDane.Name = "BCheckEditRozpisDane"
        Me.BCheckEditRozpisDane.Properties.Caption = resources.GetString("BCheckEditRozpisDane.Properties.Caption")
        Me.BCheckEditRozpisDane.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditRozpisDane
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 150)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(219, 30)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(155, 90)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(446, 30)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(254, 120)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(347, 30)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(219, 150)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(382, 30)
        '
        'esiVCudzomJazyku
        '
        Me.esiVCudzomJazyku.Location = New System.Drawing.Point(213, 180)
        Me.esiVCudzomJazyku.Name = "esiVCudzomJazyku"
        Me.esiVCudzomJazyku.Size = New System.Drawing.Size(388, 30)
        '
        'BCheckEditPaskaCB
        '
        Me.BCheckEditPaskaCB.EnterIndex = 0
        Me.BCheckEditPaskaCB.EnterStop = False
        Me.BCheckEditPaskaCB.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPaskaCB, "BCheckEditPaskaCB")
        Me.BCheckEditPaskaCB.Name = "BCheckEditPaskaCB"
        Me.BCheckEditPaskaCB.Properties.Caption = resources.GetString("BCheckEditPaskaCB.Properties.Caption")
        Me.BCheckEditPaskaCB.StyleController = Me.BLayoutControl1
        '
        'lciPaskaCB
        '
        Me.lciPaskaCB.Control = Me.BCheckEditPaskaCB
        Me.lciPaskaCB.Location = New System.Drawing.Point(0, 210)
        Me.lciPaskaCB.Name = "lciPaskaCB"
        Me.lciPaskaCB.Size = New System.Drawing.Size(147, 30)
        Me.lciPaskaCB.TextVisible = False
        Me.lciPaskaCB.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'esiPaskaCB
        '
        Me.esiPaskaCB.Location = New System.Drawing.Point(147, 210)
        Me.esiPaskaCB.Name = "esiPaskaCB"
        Me.esiPaskaCB.Size = New System.Drawing.Size(454, 30)
        Me.esiPaskaCB.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLookUpEditXnoUcet
        '
        Me.BLookUpEditXnoUcet.DajLenPrezeranie = False
        Me.BLookUpEditXnoUcet.DetailMember = Nothing
        Me.BLookUpEditXnoUcet.EditValueObject = Nothing
        Me.BLookUpEditXnoUcet.EnterIndex = 0
        Me.BLookUpEditXnoUcet.EnterStop = False
        Me.BLookUpEditXnoUcet.Funkcie = Nothing
        Me.BLookUpEditXnoUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoUcet, "BLookUpEditXnoUcet")
        Me.BLookUpEditXnoUcet.Name = "BLookUpEditXnoUcet"
        Me.BLookUpEditXnoUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoUcet.NoUpAndDown = True
        Me.BLookUpEditXnoUcet.ParentObject = Nothing
        Me.BLookUpEditXnoUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUcet.VypniEditTlacitka = True
        Me.BLookUpEditXnoUcet.VypniGridTlacitko = True
        Me.BLookUpEditXnoUcet.VypniNovy = True
        Me.BLookUpEditXnoUcet.VypniTriBodkyTlacitka = True
        '
        'BLayoutControlItemUcet
        '
        Me.BLayoutControlItemUcet.Control = Me.BLookUpEditXnoUcet
        Me.BLayoutControlItemUcet.Location = New System.Drawing.Point(0, 264)
        Me.BLayoutControlItemUcet.Name = "BLayoutControlItemUcet"
        Me.BLayoutControlItemUcet.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemUcet.Size = New System.Drawing.Size(300, 24)
        resources.ApplyResources(Me.BLayoutControlItemUcet, "BLayoutControlItemUcet")
        Me.BLayoutControlItemUcet.TextSize = New System.Drawing.Size(108, 13)
        '
        'EmptySpaceItemUcet
        '
        Me.EmptySpaceItemUcet.Location = New System.Drawing.Point(300, 264)
        Me.EmptySpaceItemUcet.Name = "EmptySpaceItemUcet"
        Me.EmptySpaceItemUcet.Size = New System.Drawing.Size(301, 24)
        '
        'TlacakVyplatnePasky
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "TlacakVyplatnePasky"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNezobrazovatRC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPracovnyPomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTriedenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTriedenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPokladna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPokladna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPaskyMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditInyJazyk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCCheckCudziJazyk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditCudziJazyk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCCudziJazyk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRozpisDane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.esiVCudzomJazyku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPaskaCB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPaskaCB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.esiPaskaCB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemUcet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BCheckEditNezobrazovatRC As bCheckEdit
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditPracovnyPomer As bCheckedComboBoxEdit
    Friend WithEvents BCheckedComboBoxEditHS As bCheckedComboBoxEdit
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditTriedenie As bImageComboBoxEdit
    Friend WithEvents LayoutControlItemTriedenie As bLayoutControlItem
    Friend WithEvents BLookUpEditPokladna As bLookUpEdit
    Friend WithEvents BLayoutControlItemPokladna As bLayoutControlItem
    Friend WithEvents BCheckEditPaskyMail As bCheckEdit
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BCheckEditInyJazyk As bCheckEdit
    Friend WithEvents LCCheckCudziJazyk As bLayoutControlItem
    Friend WithEvents BImageComboBoxEditCudziJazyk As bImageComboBoxEdit
    Friend WithEvents LCCudziJazyk As bLayoutControlItem
    Friend WithEvents BCheckEditRozpisDane As bCheckEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiVCudzomJazyku As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditPaskaCB As bCheckEdit
    Friend WithEvents lciPaskaCB As bLayoutControlItem
    Friend WithEvents esiPaskaCB As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditXnoUcet As bLookUpEditXno
    Friend WithEvents BLayoutControlItemUcet As bLayoutControlItem
    Friend WithEvents EmptySpaceItemUcet As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
