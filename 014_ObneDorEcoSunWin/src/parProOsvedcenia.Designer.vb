<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parProOsvedcenia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parProOsvedcenia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLayoutControl2 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditUzivatelPreNotifikacie = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BSpinEditOpakovatKazdychNdni = New ObneDor.Fw.Win.bSpinEdit()
        Me.EmailAdresyPreKopie = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckPosielatNotifikacieDrzatelovi = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcDniPredKoncomPlatnosti = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckPosielatNotifikacie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlPosielatNotifikacie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlPosielatNotifikacieDrzatelovi = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlEmailAdresyPreKopie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemOpakovat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4UzivatelPreNotifikacie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl2.SuspendLayout()
        CType(Me.BLookUpEditUzivatelPreNotifikacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditOpakovatKazdychNdni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailAdresyPreKopie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckPosielatNotifikacieDrzatelovi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcDniPredKoncomPlatnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckPosielatNotifikacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlPosielatNotifikacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlPosielatNotifikacieDrzatelovi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlEmailAdresyPreKopie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOpakovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4UzivatelPreNotifikacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLayoutControl2)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(468, 288, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(520, 320)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLayoutControl2
        '
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditUzivatelPreNotifikacie)
        Me.BLayoutControl2.Controls.Add(Me.BSpinEditOpakovatKazdychNdni)
        Me.BLayoutControl2.Controls.Add(Me.EmailAdresyPreKopie)
        Me.BLayoutControl2.Controls.Add(Me.BCheckPosielatNotifikacieDrzatelovi)
        Me.BLayoutControl2.Controls.Add(Me.BCalcDniPredKoncomPlatnosti)
        Me.BLayoutControl2.Controls.Add(Me.BCheckPosielatNotifikacie)
        Me.BLayoutControl2.Location = New System.Drawing.Point(2, 2)
        Me.BLayoutControl2.Name = "BLayoutControl2"
        Me.BLayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(434, 269, 650, 400)
        Me.BLayoutControl2.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl2.Size = New System.Drawing.Size(516, 169)
        Me.BLayoutControl2.TabIndex = 4
        Me.BLayoutControl2.Text = "BLayoutControl2"
        '
        'BLookUpEditUzivatelPreNotifikacie
        '
        Me.BLookUpEditUzivatelPreNotifikacie.DajLenPrezeranie = False
        Me.BLookUpEditUzivatelPreNotifikacie.EditValueObject = Nothing
        Me.BLookUpEditUzivatelPreNotifikacie.EnterIndex = 0
        Me.BLookUpEditUzivatelPreNotifikacie.EnterStop = False
        Me.BLookUpEditUzivatelPreNotifikacie.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditUzivatelPreNotifikacie.Location = New System.Drawing.Point(126, 143)
        Me.BLookUpEditUzivatelPreNotifikacie.Name = "BLookUpEditUzivatelPreNotifikacie"
        Me.BLookUpEditUzivatelPreNotifikacie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUzivatelPreNotifikacie.NoUpAndDown = True
        Me.BLookUpEditUzivatelPreNotifikacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BLookUpEditUzivatelPreNotifikacie.Size = New System.Drawing.Size(384, 20)
        Me.BLookUpEditUzivatelPreNotifikacie.StyleController = Me.BLayoutControl2
        Me.BLookUpEditUzivatelPreNotifikacie.TabIndex = 9
        Me.BLookUpEditUzivatelPreNotifikacie.VypniTriBodkyTlacitka = False
        '
        'BSpinEditOpakovatKazdychNdni
        '
        Me.BSpinEditOpakovatKazdychNdni.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditOpakovatKazdychNdni.Location = New System.Drawing.Point(126, 54)
        Me.BSpinEditOpakovatKazdychNdni.Name = "BSpinEditOpakovatKazdychNdni"
        Me.BSpinEditOpakovatKazdychNdni.NoUpAndDown = True
        Me.BSpinEditOpakovatKazdychNdni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BSpinEditOpakovatKazdychNdni.Size = New System.Drawing.Size(56, 20)
        Me.BSpinEditOpakovatKazdychNdni.StyleController = Me.BLayoutControl2
        Me.BSpinEditOpakovatKazdychNdni.TabIndex = 8
        '
        'EmailAdresyPreKopie
        '
        Me.EmailAdresyPreKopie.EnterIndex = 0
        Me.EmailAdresyPreKopie.EnterStop = False
        Me.EmailAdresyPreKopie.HodnotaAutomatickyPamatat = False
        Me.EmailAdresyPreKopie.Location = New System.Drawing.Point(170, 84)
        Me.EmailAdresyPreKopie.Name = "EmailAdresyPreKopie"
        Me.EmailAdresyPreKopie.NoUpAndDown = True
        Me.EmailAdresyPreKopie.ReadOnlyKeepNormalColors = True
        Me.EmailAdresyPreKopie.Size = New System.Drawing.Size(340, 20)
        Me.EmailAdresyPreKopie.StyleController = Me.BLayoutControl2
        Me.EmailAdresyPreKopie.TabIndex = 7
        '
        'BCheckPosielatNotifikacieDrzatelovi
        '
        Me.BCheckPosielatNotifikacieDrzatelovi.EnterIndex = 0
        Me.BCheckPosielatNotifikacieDrzatelovi.EnterStop = False
        Me.BCheckPosielatNotifikacieDrzatelovi.HodnotaAutomatickyPamatat = False
        Me.BCheckPosielatNotifikacieDrzatelovi.Location = New System.Drawing.Point(6, 114)
        Me.BCheckPosielatNotifikacieDrzatelovi.Name = "BCheckPosielatNotifikacieDrzatelovi"
        Me.BCheckPosielatNotifikacieDrzatelovi.Properties.Caption = resources.GetString("BCheckPosielatNotifikacieDrzatelovi.Properties.Caption")
        Me.BCheckPosielatNotifikacieDrzatelovi.Size = New System.Drawing.Size(504, 19)
        Me.BCheckPosielatNotifikacieDrzatelovi.StyleController = Me.BLayoutControl2
        Me.BCheckPosielatNotifikacieDrzatelovi.TabIndex = 6
        '
        'BCalcDniPredKoncomPlatnosti
        '
        Me.BCalcDniPredKoncomPlatnosti.EnterIndex = 0
        Me.BCalcDniPredKoncomPlatnosti.EnterMoveNextControl = True
        Me.BCalcDniPredKoncomPlatnosti.EnterStop = False
        Me.BCalcDniPredKoncomPlatnosti.HodnotaAutomatickyPamatat = False
        Me.BCalcDniPredKoncomPlatnosti.Location = New System.Drawing.Point(406, 24)
        Me.BCalcDniPredKoncomPlatnosti.MinimumSize = New System.Drawing.Size(25, 10)
        Me.BCalcDniPredKoncomPlatnosti.Name = "BCalcDniPredKoncomPlatnosti"
        Me.BCalcDniPredKoncomPlatnosti.NemenitDisabledColor = False
        Me.BCalcDniPredKoncomPlatnosti.NezobrazovatKalkulacku = True
        Me.BCalcDniPredKoncomPlatnosti.NezobrazovatNulu = False
        Me.BCalcDniPredKoncomPlatnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BCalcDniPredKoncomPlatnosti.Size = New System.Drawing.Size(48, 20)
        Me.BCalcDniPredKoncomPlatnosti.StyleController = Me.BLayoutControl2
        Me.BCalcDniPredKoncomPlatnosti.TabIndex = 5
        Me.BCalcDniPredKoncomPlatnosti.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckPosielatNotifikacie
        '
        Me.BCheckPosielatNotifikacie.EnterIndex = 0
        Me.BCheckPosielatNotifikacie.EnterStop = False
        Me.BCheckPosielatNotifikacie.HodnotaAutomatickyPamatat = False
        Me.BCheckPosielatNotifikacie.Location = New System.Drawing.Point(6, 24)
        Me.BCheckPosielatNotifikacie.Name = "BCheckPosielatNotifikacie"
        Me.BCheckPosielatNotifikacie.Properties.Caption = resources.GetString("BCheckPosielatNotifikacie.Properties.Caption")
        Me.BCheckPosielatNotifikacie.Size = New System.Drawing.Size(390, 19)
        Me.BCheckPosielatNotifikacie.StyleController = Me.BLayoutControl2
        Me.BCheckPosielatNotifikacie.TabIndex = 4
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlPosielatNotifikacie, Me.BLayoutControlPosielatNotifikacieDrzatelovi, Me.BLayoutControlEmailAdresyPreKopie, Me.BEmptySpaceItem1, Me.BLayoutControlItemOpakovat, Me.BLayoutControlItem4UzivatelPreNotifikacie, Me.BLayoutControlItem3})
        Me.BLayoutControlGroup1.Name = "Root"
        Me.BLayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(516, 169)
        Me.BLayoutControlGroup1.Text = resources.GetString("BLayoutControlGroup1.Text")
        '
        'BLayoutControlPosielatNotifikacie
        '
        Me.BLayoutControlPosielatNotifikacie.Control = Me.BCheckPosielatNotifikacie
        Me.BLayoutControlPosielatNotifikacie.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlPosielatNotifikacie.Name = "BLayoutControlPosielatNotifikacie"
        Me.BLayoutControlPosielatNotifikacie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.BLayoutControlPosielatNotifikacie.Size = New System.Drawing.Size(400, 30)
        Me.BLayoutControlPosielatNotifikacie.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlPosielatNotifikacie.TextVisible = False
        '
        'BLayoutControlPosielatNotifikacieDrzatelovi
        '
        Me.BLayoutControlPosielatNotifikacieDrzatelovi.Control = Me.BCheckPosielatNotifikacieDrzatelovi
        Me.BLayoutControlPosielatNotifikacieDrzatelovi.Location = New System.Drawing.Point(0, 90)
        Me.BLayoutControlPosielatNotifikacieDrzatelovi.MaxSize = New System.Drawing.Size(0, 29)
        Me.BLayoutControlPosielatNotifikacieDrzatelovi.MinSize = New System.Drawing.Size(257, 29)
        Me.BLayoutControlPosielatNotifikacieDrzatelovi.Name = "BLayoutControlPosielatNotifikacieDrzatelovi"
        Me.BLayoutControlPosielatNotifikacieDrzatelovi.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.BLayoutControlPosielatNotifikacieDrzatelovi.Size = New System.Drawing.Size(514, 29)
        Me.BLayoutControlPosielatNotifikacieDrzatelovi.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlPosielatNotifikacieDrzatelovi.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlPosielatNotifikacieDrzatelovi.TextVisible = False
        '
        'BLayoutControlEmailAdresyPreKopie
        '
        Me.BLayoutControlEmailAdresyPreKopie.Control = Me.EmailAdresyPreKopie
        Me.BLayoutControlEmailAdresyPreKopie.CustomizationFormText = "Odoslať kópiu e-mail notifikácie na tieto adresy"
        Me.BLayoutControlEmailAdresyPreKopie.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlEmailAdresyPreKopie.MaxSize = New System.Drawing.Size(0, 30)
        Me.BLayoutControlEmailAdresyPreKopie.MinSize = New System.Drawing.Size(374, 30)
        Me.BLayoutControlEmailAdresyPreKopie.Name = "BLayoutControlEmailAdresyPreKopie"
        Me.BLayoutControlEmailAdresyPreKopie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.BLayoutControlEmailAdresyPreKopie.Size = New System.Drawing.Size(514, 30)
        Me.BLayoutControlEmailAdresyPreKopie.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlEmailAdresyPreKopie.Text = resources.GetString("BLayoutControlEmailAdresyPreKopie.Text")
        Me.BLayoutControlEmailAdresyPreKopie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlEmailAdresyPreKopie.TextSize = New System.Drawing.Size(159, 13)
        Me.BLayoutControlEmailAdresyPreKopie.TextToControlDistance = 5
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(186, 30)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(328, 30)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemOpakovat
        '
        Me.BLayoutControlItemOpakovat.Control = Me.BSpinEditOpakovatKazdychNdni
        Me.BLayoutControlItemOpakovat.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItemOpakovat.Name = "BLayoutControlItemOpakovat"
        Me.BLayoutControlItemOpakovat.OptionsToolTip.ToolTip = resources.GetString("BLayoutControlItemOpakovat.OptionsToolTip.ToolTip")
        Me.BLayoutControlItemOpakovat.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.BLayoutControlItemOpakovat.Size = New System.Drawing.Size(186, 30)
        Me.BLayoutControlItemOpakovat.Text = resources.GetString("BLayoutControlItemOpakovat.Text")
        Me.BLayoutControlItemOpakovat.TextSize = New System.Drawing.Size(117, 13)
        '
        'BLayoutControlItem4UzivatelPreNotifikacie
        '
        Me.BLayoutControlItem4UzivatelPreNotifikacie.Control = Me.BLookUpEditUzivatelPreNotifikacie
        Me.BLayoutControlItem4UzivatelPreNotifikacie.Location = New System.Drawing.Point(0, 119)
        Me.BLayoutControlItem4UzivatelPreNotifikacie.Name = "BLayoutControlItem4UzivatelPreNotifikacie"
        Me.BLayoutControlItem4UzivatelPreNotifikacie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.BLayoutControlItem4UzivatelPreNotifikacie.Size = New System.Drawing.Size(514, 30)
        Me.BLayoutControlItem4UzivatelPreNotifikacie.Text = resources.GetString("BLayoutControlItem4UzivatelPreNotifikacie.Text")
        Me.BLayoutControlItem4UzivatelPreNotifikacie.TextSize = New System.Drawing.Size(117, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcDniPredKoncomPlatnosti
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(400, 0)
        Me.BLayoutControlItem3.MaxSize = New System.Drawing.Size(114, 30)
        Me.BLayoutControlItem3.MinSize = New System.Drawing.Size(114, 30)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(114, 30)
        Me.BLayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem3.Text = resources.GetString("BLayoutControlItem3.Text")
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Right
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(51, 13)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem1})
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.Root.Size = New System.Drawing.Size(520, 320)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLayoutControl2
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(520, 173)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 173)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(520, 147)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'parProOsvedcenia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parProOsvedcenia"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl2.ResumeLayout(False)
        CType(Me.BLookUpEditUzivatelPreNotifikacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditOpakovatKazdychNdni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailAdresyPreKopie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckPosielatNotifikacieDrzatelovi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcDniPredKoncomPlatnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckPosielatNotifikacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlPosielatNotifikacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlPosielatNotifikacieDrzatelovi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlEmailAdresyPreKopie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOpakovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4UzivatelPreNotifikacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl2 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckPosielatNotifikacie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlPosielatNotifikacie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcDniPredKoncomPlatnosti As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckPosielatNotifikacieDrzatelovi As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlPosielatNotifikacieDrzatelovi As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmailAdresyPreKopie As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlEmailAdresyPreKopie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditOpakovatKazdychNdni As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItemOpakovat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditUzivatelPreNotifikacie As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItem4UzivatelPreNotifikacie As ObneDor.Fw.Win.bLayoutControlItem
End Class
