Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.SelneRix.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parVtzSkolenia
    Inherits _parSelneRix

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parVtzSkolenia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonOznacOsobySkolenia = New ObneDor.Fw.Win.bSimpleButton()
        Me.BRadioGroupSposobSkoleniaOsob = New ObneDor.Fw.Win.bRadioGroup()
        Me.BCalcEditNotifikaciaPocetDniPred = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPripomienkaPocetDniPred = New ObneDor.Fw.Win.bCalcEdit()
        Me.chkSkoleniaVKalendari = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkPripomienkySkoleni = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkSkolenieNove = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BRadioGroupSposobSkoleniaOsob.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNotifikaciaPocetDniPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPripomienkaPocetDniPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSkoleniaVKalendari.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPripomienkySkoleni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSkolenieNove.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOznacOsobySkolenia)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupSposobSkoleniaOsob)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNotifikaciaPocetDniPred)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPripomienkaPocetDniPred)
        Me.BLayoutControl1.Controls.Add(Me.chkSkoleniaVKalendari)
        Me.BLayoutControl1.Controls.Add(Me.chkPripomienkySkoleni)
        Me.BLayoutControl1.Controls.Add(Me.chkSkolenieNove)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(860, 165, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BSimpleButtonOznacOsobySkolenia
        '
        Me.BSimpleButtonOznacOsobySkolenia.EnterIndex = 0
        Me.BSimpleButtonOznacOsobySkolenia.EnterMoveNextControl = False
        Me.BSimpleButtonOznacOsobySkolenia.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonOznacOsobySkolenia, "BSimpleButtonOznacOsobySkolenia")
        Me.BSimpleButtonOznacOsobySkolenia.Name = "BSimpleButtonOznacOsobySkolenia"
        Me.BSimpleButtonOznacOsobySkolenia.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOznacOsobySkolenia.StyleController = Me.BLayoutControl1
        '
        'BRadioGroupSposobSkoleniaOsob
        '
        Me.BRadioGroupSposobSkoleniaOsob.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BRadioGroupSposobSkoleniaOsob, "BRadioGroupSposobSkoleniaOsob")
        Me.BRadioGroupSposobSkoleniaOsob.Name = "BRadioGroupSposobSkoleniaOsob"
        Me.BRadioGroupSposobSkoleniaOsob.Properties.Appearance.BackColor = CType(resources.GetObject("BRadioGroupSposobSkoleniaOsob.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.BRadioGroupSposobSkoleniaOsob.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupSposobSkoleniaOsob.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupSposobSkoleniaOsob.Properties.Columns = 1
        Me.BRadioGroupSposobSkoleniaOsob.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("BRadioGroupSposobSkoleniaOsob.Properties.Items"), Object), resources.GetString("BRadioGroupSposobSkoleniaOsob.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("BRadioGroupSposobSkoleniaOsob.Properties.Items2"), Object), resources.GetString("BRadioGroupSposobSkoleniaOsob.Properties.Items3")), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("BRadioGroupSposobSkoleniaOsob.Properties.Items4"), Object), resources.GetString("BRadioGroupSposobSkoleniaOsob.Properties.Items5"))})
        Me.BRadioGroupSposobSkoleniaOsob.StyleController = Me.BLayoutControl1
        '
        'BCalcEditNotifikaciaPocetDniPred
        '
        Me.BCalcEditNotifikaciaPocetDniPred.EnterIndex = 0
        Me.BCalcEditNotifikaciaPocetDniPred.EnterMoveNextControl = True
        Me.BCalcEditNotifikaciaPocetDniPred.EnterStop = False
        Me.BCalcEditNotifikaciaPocetDniPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNotifikaciaPocetDniPred, "BCalcEditNotifikaciaPocetDniPred")
        Me.BCalcEditNotifikaciaPocetDniPred.Name = "BCalcEditNotifikaciaPocetDniPred"
        Me.BCalcEditNotifikaciaPocetDniPred.NemenitDisabledColor = False
        Me.BCalcEditNotifikaciaPocetDniPred.NezobrazovatKalkulacku = True
        Me.BCalcEditNotifikaciaPocetDniPred.NezobrazovatNulu = False
        Me.BCalcEditNotifikaciaPocetDniPred.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNotifikaciaPocetDniPred.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNotifikaciaPocetDniPred.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNotifikaciaPocetDniPred.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNotifikaciaPocetDniPred.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNotifikaciaPocetDniPred.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNotifikaciaPocetDniPred.Properties.Mask.EditMask = resources.GetString("BCalcEditNotifikaciaPocetDniPred.Properties.Mask.EditMask")
        Me.BCalcEditNotifikaciaPocetDniPred.Properties.Precision = 2
        Me.BCalcEditNotifikaciaPocetDniPred.StyleController = Me.BLayoutControl1
        Me.BCalcEditNotifikaciaPocetDniPred.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPripomienkaPocetDniPred
        '
        Me.BCalcEditPripomienkaPocetDniPred.EnterIndex = 0
        Me.BCalcEditPripomienkaPocetDniPred.EnterMoveNextControl = True
        Me.BCalcEditPripomienkaPocetDniPred.EnterStop = False
        Me.BCalcEditPripomienkaPocetDniPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPripomienkaPocetDniPred, "BCalcEditPripomienkaPocetDniPred")
        Me.BCalcEditPripomienkaPocetDniPred.Name = "BCalcEditPripomienkaPocetDniPred"
        Me.BCalcEditPripomienkaPocetDniPred.NemenitDisabledColor = False
        Me.BCalcEditPripomienkaPocetDniPred.NezobrazovatKalkulacku = True
        Me.BCalcEditPripomienkaPocetDniPred.NezobrazovatNulu = False
        Me.BCalcEditPripomienkaPocetDniPred.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPripomienkaPocetDniPred.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPripomienkaPocetDniPred.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditPripomienkaPocetDniPred.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPripomienkaPocetDniPred.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditPripomienkaPocetDniPred.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPripomienkaPocetDniPred.Properties.Mask.EditMask = resources.GetString("BCalcEditPripomienkaPocetDniPred.Properties.Mask.EditMask")
        Me.BCalcEditPripomienkaPocetDniPred.Properties.Precision = 2
        Me.BCalcEditPripomienkaPocetDniPred.StyleController = Me.BLayoutControl1
        Me.BCalcEditPripomienkaPocetDniPred.ZobrazovatNulyZaDesCiarkou = False
        '
        'chkSkoleniaVKalendari
        '
        Me.chkSkoleniaVKalendari.EnterIndex = 0
        Me.chkSkoleniaVKalendari.EnterMoveNextControl = True
        Me.chkSkoleniaVKalendari.EnterStop = False
        Me.chkSkoleniaVKalendari.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkSkoleniaVKalendari, "chkSkoleniaVKalendari")
        Me.chkSkoleniaVKalendari.Name = "chkSkoleniaVKalendari"
        Me.chkSkoleniaVKalendari.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkSkoleniaVKalendari.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkSkoleniaVKalendari.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkSkoleniaVKalendari.Properties.Caption = resources.GetString("chkSkoleniaVKalendari.Properties.Caption")
        Me.chkSkoleniaVKalendari.StyleController = Me.BLayoutControl1
        '
        'chkPripomienkySkoleni
        '
        Me.chkPripomienkySkoleni.EnterIndex = 0
        Me.chkPripomienkySkoleni.EnterMoveNextControl = True
        Me.chkPripomienkySkoleni.EnterStop = False
        Me.chkPripomienkySkoleni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkPripomienkySkoleni, "chkPripomienkySkoleni")
        Me.chkPripomienkySkoleni.Name = "chkPripomienkySkoleni"
        Me.chkPripomienkySkoleni.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkPripomienkySkoleni.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkPripomienkySkoleni.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkPripomienkySkoleni.Properties.Caption = resources.GetString("chkPripomienkySkoleni.Properties.Caption")
        Me.chkPripomienkySkoleni.StyleController = Me.BLayoutControl1
        '
        'chkSkolenieNove
        '
        Me.chkSkolenieNove.EnterIndex = 0
        Me.chkSkolenieNove.EnterMoveNextControl = True
        Me.chkSkolenieNove.EnterStop = False
        Me.chkSkolenieNove.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkSkolenieNove, "chkSkolenieNove")
        Me.chkSkolenieNove.Name = "chkSkolenieNove"
        Me.chkSkolenieNove.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkSkolenieNove.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkSkolenieNove.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkSkolenieNove.Properties.Caption = resources.GetString("chkSkolenieNove.Properties.Caption")
        Me.chkSkolenieNove.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlItem4, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BEmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 320)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 232)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(520, 88)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem6})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(520, 54)
        Me.LayoutControlGroup2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkSkolenieNove
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(347, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditNotifikaciaPocetDniPred
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(347, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(167, 30)
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem1})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(520, 54)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkPripomienkySkoleni
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(347, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditPripomienkaPocetDniPred
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(347, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(167, 30)
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkSkoleniaVKalendari
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 108)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(520, 29)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BRadioGroupSposobSkoleniaOsob
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 137)
        Me.BLayoutControlItem1.MaxSize = New System.Drawing.Size(0, 63)
        Me.BLayoutControlItem1.MinSize = New System.Drawing.Size(167, 63)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(520, 63)
        Me.BLayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(102, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonOznacOsobySkolenia
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 200)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(260, 32)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(260, 200)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(260, 32)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditPripomienkaPocetDniPred
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(398, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(116, 30)
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(51, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditNotifikaciaPocetDniPred
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(398, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(116, 30)
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(51, 13)
        '
        'parVtzSkolenia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parVtzSkolenia"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BRadioGroupSposobSkoleniaOsob.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNotifikaciaPocetDniPred.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPripomienkaPocetDniPred.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSkoleniaVKalendari.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPripomienkySkoleni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSkolenieNove.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents chkSkolenieNove As bCheckEdit
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents chkPripomienkySkoleni As bCheckEdit
    Friend WithEvents LayoutControlGroup3 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents chkSkoleniaVKalendari As bCheckEdit
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BCalcEditPripomienkaPocetDniPred As bCalcEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BCalcEditNotifikaciaPocetDniPred As bCalcEdit
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents BRadioGroupSposobSkoleniaOsob As bRadioGroup
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BSimpleButtonOznacOsobySkolenia As bSimpleButton
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
End Class
End Namespace
