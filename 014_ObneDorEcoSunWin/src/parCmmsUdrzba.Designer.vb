<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parCmmsUdrzba
    Inherits _parEcoSun

    'Komponenta prepisuje metódu Dispose, aby vyčistila zoznam komponentov.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžaduje ju Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: Nasledujúca procedúra je vyžadovaná Windows Form Designerom
    'Môže sa upravovať pomocou Windows Form Designera.  
    'Neupravujte ju pomocou editora zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parCmmsUdrzba))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditCmmsNotifPocDniPred = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCmmsPripPocDniPred = New ObneDor.Fw.Win.bCalcEdit()
        Me.chkCmmsVKalendari = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkCmmsPripomienky = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkCmmsNotifikacia = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditCmmsNotifPocDniPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCmmsPripPocDniPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCmmsVKalendari.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCmmsPripomienky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCmmsNotifikacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCmmsNotifPocDniPred)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCmmsPripPocDniPred)
        Me.BLayoutControl1.Controls.Add(Me.chkCmmsVKalendari)
        Me.BLayoutControl1.Controls.Add(Me.chkCmmsPripomienky)
        Me.BLayoutControl1.Controls.Add(Me.chkCmmsNotifikacia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(860, 165, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCalcEditCmmsNotifPocDniPred
        '
        Me.BCalcEditCmmsNotifPocDniPred.EnterIndex = 0
        Me.BCalcEditCmmsNotifPocDniPred.EnterMoveNextControl = True
        Me.BCalcEditCmmsNotifPocDniPred.EnterStop = False
        Me.BCalcEditCmmsNotifPocDniPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCmmsNotifPocDniPred, "BCalcEditCmmsNotifPocDniPred")
        Me.BCalcEditCmmsNotifPocDniPred.Name = "BCalcEditCmmsNotifPocDniPred"
        Me.BCalcEditCmmsNotifPocDniPred.NemenitDisabledColor = False
        Me.BCalcEditCmmsNotifPocDniPred.NezobrazovatKalkulacku = True
        Me.BCalcEditCmmsNotifPocDniPred.NezobrazovatNulu = False
        Me.BCalcEditCmmsNotifPocDniPred.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCmmsNotifPocDniPred.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCmmsNotifPocDniPred.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditCmmsNotifPocDniPred.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditCmmsNotifPocDniPred.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditCmmsNotifPocDniPred.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditCmmsNotifPocDniPred.Properties.Mask.EditMask = resources.GetString("BCalcEditCmmsNotifPocDniPred.Properties.Mask.EditMask")
        Me.BCalcEditCmmsNotifPocDniPred.Properties.Precision = 2
        Me.BCalcEditCmmsNotifPocDniPred.StyleController = Me.BLayoutControl1
        Me.BCalcEditCmmsNotifPocDniPred.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCmmsPripPocDniPred
        '
        Me.BCalcEditCmmsPripPocDniPred.EnterIndex = 0
        Me.BCalcEditCmmsPripPocDniPred.EnterMoveNextControl = True
        Me.BCalcEditCmmsPripPocDniPred.EnterStop = False
        Me.BCalcEditCmmsPripPocDniPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCmmsPripPocDniPred, "BCalcEditCmmsPripPocDniPred")
        Me.BCalcEditCmmsPripPocDniPred.Name = "BCalcEditCmmsPripPocDniPred"
        Me.BCalcEditCmmsPripPocDniPred.NemenitDisabledColor = False
        Me.BCalcEditCmmsPripPocDniPred.NezobrazovatKalkulacku = True
        Me.BCalcEditCmmsPripPocDniPred.NezobrazovatNulu = False
        Me.BCalcEditCmmsPripPocDniPred.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCmmsPripPocDniPred.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCmmsPripPocDniPred.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditCmmsPripPocDniPred.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditCmmsPripPocDniPred.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditCmmsPripPocDniPred.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditCmmsPripPocDniPred.Properties.Mask.EditMask = resources.GetString("BCalcEditCmmsPripPocDniPred.Properties.Mask.EditMask")
        Me.BCalcEditCmmsPripPocDniPred.Properties.Precision = 2
        Me.BCalcEditCmmsPripPocDniPred.StyleController = Me.BLayoutControl1
        Me.BCalcEditCmmsPripPocDniPred.ZobrazovatNulyZaDesCiarkou = False
        '
        'chkCmmsVKalendari
        '
        Me.chkCmmsVKalendari.EnterIndex = 0
        Me.chkCmmsVKalendari.EnterMoveNextControl = True
        Me.chkCmmsVKalendari.EnterStop = False
        Me.chkCmmsVKalendari.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCmmsVKalendari, "chkCmmsVKalendari")
        Me.chkCmmsVKalendari.Name = "chkCmmsVKalendari"
        Me.chkCmmsVKalendari.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkCmmsVKalendari.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkCmmsVKalendari.Properties.Caption = resources.GetString("chkCmmsVKalendari.Properties.Caption")
        Me.chkCmmsVKalendari.StyleController = Me.BLayoutControl1
        '
        'chkCmmsPripomienky
        '
        Me.chkCmmsPripomienky.EnterIndex = 0
        Me.chkCmmsPripomienky.EnterMoveNextControl = True
        Me.chkCmmsPripomienky.EnterStop = False
        Me.chkCmmsPripomienky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCmmsPripomienky, "chkCmmsPripomienky")
        Me.chkCmmsPripomienky.Name = "chkCmmsPripomienky"
        Me.chkCmmsPripomienky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkCmmsPripomienky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkCmmsPripomienky.Properties.Caption = resources.GetString("chkCmmsPripomienky.Properties.Caption")
        Me.chkCmmsPripomienky.StyleController = Me.BLayoutControl1
        '
        'chkCmmsNotifikacia
        '
        Me.chkCmmsNotifikacia.EnterIndex = 0
        Me.chkCmmsNotifikacia.EnterMoveNextControl = True
        Me.chkCmmsNotifikacia.EnterStop = False
        Me.chkCmmsNotifikacia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCmmsNotifikacia, "chkCmmsNotifikacia")
        Me.chkCmmsNotifikacia.Name = "chkCmmsNotifikacia"
        Me.chkCmmsNotifikacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkCmmsNotifikacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkCmmsNotifikacia.Properties.Caption = resources.GetString("chkCmmsNotifikacia.Properties.Caption")
        Me.chkCmmsNotifikacia.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 320)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 137)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(520, 183)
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
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkCmmsNotifikacia
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(398, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditCmmsNotifPocDniPred
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(398, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(116, 30)
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(51, 13)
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
        Me.LayoutControlItem3.Control = Me.chkCmmsPripomienky
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(398, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditCmmsPripPocDniPred
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(398, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(116, 30)
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(51, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkCmmsVKalendari
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 108)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(520, 29)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditCmmsPripPocDniPred
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(398, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(116, 30)
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(51, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditCmmsNotifPocDniPred
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(398, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(116, 30)
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(51, 13)
        '
        'parCmmsUdrzba
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parCmmsUdrzba"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditCmmsNotifPocDniPred.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCmmsPripPocDniPred.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCmmsVKalendari.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCmmsPripomienky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCmmsNotifikacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents chkCmmsNotifikacia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkCmmsPripomienky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkCmmsVKalendari As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCmmsPripPocDniPred As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCmmsNotifPocDniPred As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
End Class
