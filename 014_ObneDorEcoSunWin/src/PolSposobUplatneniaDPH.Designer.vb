<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PolSposobUplatneniaDPH
    Inherits Fw.Win.bXtraForm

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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLookUpEditDphPlnenie = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditPomOdpocetZaklad = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditKratenieZakladu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKratenieBezZakladu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckKoeficient = New ObneDor.Fw.Win.bCheckEdit()
        Me.SimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcEditPomernyOdpocet = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditKratenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPomernyOdpocet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLookUpEditDphPlnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditPomOdpocetZaklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKratenieZakladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKratenieBezZakladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckKoeficient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPomernyOdpocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKratenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPomernyOdpocet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLookUpEditDphPlnenie
        '
        Me.BLookUpEditDphPlnenie.DajLenPrezeranie = False
        Me.BLookUpEditDphPlnenie.EditValueObject = CType(Nothing, ObneDor.Fw.Data.XPObjectObneDor)
        Me.BLookUpEditDphPlnenie.EnterIndex = 0
        Me.BLookUpEditDphPlnenie.EnterMoveNextControl = True
        Me.BLookUpEditDphPlnenie.EnterStop = False
        Me.BLookUpEditDphPlnenie.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditDphPlnenie.Location = New System.Drawing.Point(74, 12)
        Me.BLookUpEditDphPlnenie.Name = "BLookUpEditDphPlnenie"
        Me.BLookUpEditDphPlnenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDphPlnenie.NoUpAndDown = True
        Me.BLookUpEditDphPlnenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDphPlnenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditDphPlnenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDphPlnenie.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditDphPlnenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditDphPlnenie.Properties.NullText = "-"
        Me.BLookUpEditDphPlnenie.Size = New System.Drawing.Size(296, 20)
        Me.BLookUpEditDphPlnenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDphPlnenie.TabIndex = 0
        Me.BLookUpEditDphPlnenie.VypniTriBodkyTlacitka = False
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPomOdpocetZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKratenieZakladu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKratenieBezZakladu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckKoeficient)
        Me.BLayoutControl1.Controls.Add(Me.SimpleButtonOK)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDphPlnenie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPomernyOdpocet)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKratenie)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(729, 203, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(382, 191)
        Me.BLayoutControl1.TabIndex = 6
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditPomOdpocetZaklad
        '
        Me.BCalcEditPomOdpocetZaklad.EnterIndex = 0
        Me.BCalcEditPomOdpocetZaklad.EnterStop = False
        Me.BCalcEditPomOdpocetZaklad.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPomOdpocetZaklad.Location = New System.Drawing.Point(133, 60)
        Me.BCalcEditPomOdpocetZaklad.Name = "BCalcEditPomOdpocetZaklad"
        Me.BCalcEditPomOdpocetZaklad.NemenitDisabledColor = False
        Me.BCalcEditPomOdpocetZaklad.NezobrazovatKalkulacku = True
        Me.BCalcEditPomOdpocetZaklad.NezobrazovatNulu = False
        Me.BCalcEditPomOdpocetZaklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPomOdpocetZaklad.Size = New System.Drawing.Size(63, 20)
        Me.BCalcEditPomOdpocetZaklad.StyleController = Me.BLayoutControl1
        Me.BCalcEditPomOdpocetZaklad.TabIndex = 8
        Me.BCalcEditPomOdpocetZaklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditKratenieZakladu
        '
        Me.BCheckEditKratenieZakladu.EnterIndex = 0
        Me.BCheckEditKratenieZakladu.EnterStop = False
        Me.BCheckEditKratenieZakladu.HodnotaAutomatickyPamatat = False
        Me.BCheckEditKratenieZakladu.Location = New System.Drawing.Point(12, 60)
        Me.BCheckEditKratenieZakladu.Name = "BCheckEditKratenieZakladu"
        Me.BCheckEditKratenieZakladu.Properties.Caption = "% krátenia základu"
        Me.BCheckEditKratenieZakladu.Size = New System.Drawing.Size(117, 20)
        Me.BCheckEditKratenieZakladu.StyleController = Me.BLayoutControl1
        Me.BCheckEditKratenieZakladu.TabIndex = 7
        '
        'BCheckEditKratenieBezZakladu
        '
        Me.BCheckEditKratenieBezZakladu.EnterIndex = 0
        Me.BCheckEditKratenieBezZakladu.EnterStop = False
        Me.BCheckEditKratenieBezZakladu.HodnotaAutomatickyPamatat = False
        Me.BCheckEditKratenieBezZakladu.Location = New System.Drawing.Point(200, 36)
        Me.BCheckEditKratenieBezZakladu.Name = "BCheckEditKratenieBezZakladu"
        Me.BCheckEditKratenieBezZakladu.Properties.Caption = "bez krátenia základu"
        Me.BCheckEditKratenieBezZakladu.Size = New System.Drawing.Size(125, 20)
        Me.BCheckEditKratenieBezZakladu.StyleController = Me.BLayoutControl1
        Me.BCheckEditKratenieBezZakladu.TabIndex = 6
        '
        'BCheckKoeficient
        '
        Me.BCheckKoeficient.EnterIndex = 0
        Me.BCheckKoeficient.EnterStop = False
        Me.BCheckKoeficient.HodnotaAutomatickyPamatat = False
        Me.BCheckKoeficient.Location = New System.Drawing.Point(12, 84)
        Me.BCheckKoeficient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCheckKoeficient.Name = "BCheckKoeficient"
        Me.BCheckKoeficient.Properties.Caption = "Koeficient"
        Me.BCheckKoeficient.Size = New System.Drawing.Size(358, 20)
        Me.BCheckKoeficient.StyleController = Me.BLayoutControl1
        Me.BCheckKoeficient.TabIndex = 5
        '
        'SimpleButtonOK
        '
        Me.SimpleButtonOK.EnterIndex = 0
        Me.SimpleButtonOK.EnterMoveNextControl = False
        Me.SimpleButtonOK.EnterStop = False
        Me.SimpleButtonOK.Location = New System.Drawing.Point(188, 157)
        Me.SimpleButtonOK.Name = "SimpleButtonOK"
        Me.SimpleButtonOK.PaintDisabledAsEnabled = False
        Me.SimpleButtonOK.Size = New System.Drawing.Size(182, 22)
        Me.SimpleButtonOK.StyleController = Me.BLayoutControl1
        Me.SimpleButtonOK.TabIndex = 2
        Me.SimpleButtonOK.Text = "OK"
        '
        'BCalcEditPomernyOdpocet
        '
        Me.BCalcEditPomernyOdpocet.EnterIndex = 0
        Me.BCalcEditPomernyOdpocet.EnterStop = False
        Me.BCalcEditPomernyOdpocet.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPomernyOdpocet.Location = New System.Drawing.Point(133, 36)
        Me.BCalcEditPomernyOdpocet.Name = "BCalcEditPomernyOdpocet"
        Me.BCalcEditPomernyOdpocet.NemenitDisabledColor = False
        Me.BCalcEditPomernyOdpocet.NezobrazovatKalkulacku = True
        Me.BCalcEditPomernyOdpocet.NezobrazovatNulu = False
        Me.BCalcEditPomernyOdpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BCalcEditPomernyOdpocet.Size = New System.Drawing.Size(63, 20)
        Me.BCalcEditPomernyOdpocet.StyleController = Me.BLayoutControl1
        Me.BCalcEditPomernyOdpocet.TabIndex = 1
        Me.BCalcEditPomernyOdpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditKratenie
        '
        Me.BCheckEditKratenie.EnterIndex = 0
        Me.BCheckEditKratenie.EnterStop = False
        Me.BCheckEditKratenie.HodnotaAutomatickyPamatat = False
        Me.BCheckEditKratenie.Location = New System.Drawing.Point(12, 36)
        Me.BCheckEditKratenie.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCheckEditKratenie.Name = "BCheckEditKratenie"
        Me.BCheckEditKratenie.Properties.Caption = "% krátenia"
        Me.BCheckEditKratenie.Size = New System.Drawing.Size(117, 20)
        Me.BCheckEditKratenie.StyleController = Me.BLayoutControl1
        Me.BCheckEditKratenie.TabIndex = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.layPomernyOdpocet, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.SimpleSeparator1, Me.EmptySpaceItem2, Me.LayoutControlItem5, Me.EmptySpaceItem3, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BEmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(382, 191)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditDphPlnenie
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(362, 24)
        Me.LayoutControlItem1.Text = "DPH plnenie"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(57, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckKoeficient
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(362, 24)
        Me.LayoutControlItem3.TextVisible = False
        '
        'layPomernyOdpocet
        '
        Me.layPomernyOdpocet.Control = Me.BCalcEditPomernyOdpocet
        Me.layPomernyOdpocet.Location = New System.Drawing.Point(121, 24)
        Me.layPomernyOdpocet.MaxSize = New System.Drawing.Size(67, 24)
        Me.layPomernyOdpocet.MinSize = New System.Drawing.Size(67, 24)
        Me.layPomernyOdpocet.Name = "layPomernyOdpocet"
        Me.layPomernyOdpocet.Size = New System.Drawing.Size(67, 24)
        Me.layPomernyOdpocet.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layPomernyOdpocet.Text = "Percento krátenia"
        Me.layPomernyOdpocet.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.SimpleButtonOK
        Me.LayoutControlItem4.Location = New System.Drawing.Point(176, 145)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(186, 26)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 145)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(176, 26)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 144)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(362, 1)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(317, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(45, 24)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckEditKratenie
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(121, 24)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(121, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(121, 24)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "LayoutControlItem3"
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(362, 48)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditKratenieBezZakladu
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(188, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(129, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditKratenieZakladu
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem2.MaxSize = New System.Drawing.Size(121, 24)
        Me.BLayoutControlItem2.MinSize = New System.Drawing.Size(121, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(121, 24)
        Me.BLayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditPomOdpocetZaklad
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(121, 48)
        Me.BLayoutControlItem3.MaxSize = New System.Drawing.Size(67, 24)
        Me.BLayoutControlItem3.MinSize = New System.Drawing.Size(67, 24)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(67, 24)
        Me.BLayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(188, 48)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(174, 24)
        '
        'PolSposobUplatneniaDPH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(382, 191)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "PolSposobUplatneniaDPH"
        Me.Text = "Spôsob uplatnenia DPH"
        CType(Me.BLookUpEditDphPlnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditPomOdpocetZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKratenieZakladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKratenieBezZakladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckKoeficient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPomernyOdpocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKratenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPomernyOdpocet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLookUpEditDphPlnenie As Fw.Win.bLookUpEdit
    Friend WithEvents BCalcEditPomernyOdpocet As Fw.Win.bCalcEdit
    Friend WithEvents SimpleButtonOK As Fw.Win.bSimpleButton
    Friend WithEvents BCheckKoeficient As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents layPomernyOdpocet As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditKratenie As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditKratenieBezZakladu As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPomOdpocetZaklad As Fw.Win.bCalcEdit
    Friend WithEvents BCheckEditKratenieZakladu As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
End Class
