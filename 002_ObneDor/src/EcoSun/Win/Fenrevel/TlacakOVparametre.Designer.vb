Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TlacakOVparametre
    Inherits TlacakBaseFenrevel

    'Control overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Control Designer
    'It can be modified using the Control Designer.  Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.BCheckEditZjednotitKopie = New ObneDor.Fw.Win.bCheckEdit()
        Me.CheckEditRozpisVedlMJ = New ObneDor.Fw.Win.bCheckEdit()
        Me.CheckEditTlacitHmotnost = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacObaly = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacKatCislo = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitNazov3 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitNazov2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxCoTlacPriAltKlavese = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSpinEditPocKopii = New ObneDor.Fw.Win.bSpinEdit()
        Me.BImageComboBoxCoTlacPriKlavese = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxSposobTlacPoVyst = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.SeparatorControl2 = New DevExpress.XtraEditors.SeparatorControl()
        Me.CheckEditTriedVzostupne = New DevExpress.XtraEditors.CheckEdit()
        Me.BImageComboBoxEditTriedPoloziek = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.BTextEditKoncovka = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditPostfix = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CheckEditTalcObrazKarty = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditTlacEANPoloziek = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditTlacCisloTov = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditnetlacPoznPolozky = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditNeSpodTextDokl = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditNeVrchTextDokl = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditTlacCenuPoloziek = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTlacitNazov2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemTlacitNazov3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlTlacitHmotnost = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SeparatorControl21 = New DevExpress.XtraEditors.SeparatorControl()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BRadioGroupMnozstvoAlkoholu = New ObneDor.Fw.Win.bRadioGroup()
        Me.layMnozstvoAlkoholu = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.BCheckEditZjednotitKopie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditRozpisVedlMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTlacitHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacObaly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacKatCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitNazov3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitNazov2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxCoTlacPriAltKlavese.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPocKopii.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxCoTlacPriKlavese.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxSposobTlacPoVyst.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTriedVzostupne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTriedPoloziek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKoncovka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditPostfix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTalcObrazKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTlacEANPoloziek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTlacCisloTov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditnetlacPoznPolozky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditNeSpodTextDokl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditNeVrchTextDokl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTlacCenuPoloziek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTlacitNazov2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTlacitNazov3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlTlacitHmotnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupMnozstvoAlkoholu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMnozstvoAlkoholu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.BRadioGroupMnozstvoAlkoholu)
        Me.LayoutControl1.Controls.Add(Me.BCheckEditZjednotitKopie)
        Me.LayoutControl1.Controls.Add(Me.CheckEditRozpisVedlMJ)
        Me.LayoutControl1.Controls.Add(Me.CheckEditTlacitHmotnost)
        Me.LayoutControl1.Controls.Add(Me.BCheckEditTlacObaly)
        Me.LayoutControl1.Controls.Add(Me.BCheckEditTlacKatCislo)
        Me.LayoutControl1.Controls.Add(Me.BCheckEditTlacitNazov3)
        Me.LayoutControl1.Controls.Add(Me.BCheckEditTlacitNazov2)
        Me.LayoutControl1.Controls.Add(Me.BImageComboBoxCoTlacPriAltKlavese)
        Me.LayoutControl1.Controls.Add(Me.BSpinEditPocKopii)
        Me.LayoutControl1.Controls.Add(Me.BImageComboBoxCoTlacPriKlavese)
        Me.LayoutControl1.Controls.Add(Me.BImageComboBoxSposobTlacPoVyst)
        Me.LayoutControl1.Controls.Add(Me.SeparatorControl2)
        Me.LayoutControl1.Controls.Add(Me.CheckEditTriedVzostupne)
        Me.LayoutControl1.Controls.Add(Me.BImageComboBoxEditTriedPoloziek)
        Me.LayoutControl1.Controls.Add(Me.SeparatorControl1)
        Me.LayoutControl1.Controls.Add(Me.BTextEditKoncovka)
        Me.LayoutControl1.Controls.Add(Me.BGridLookUpEditPostfix)
        Me.LayoutControl1.Controls.Add(Me.CheckEditTalcObrazKarty)
        Me.LayoutControl1.Controls.Add(Me.CheckEditTlacEANPoloziek)
        Me.LayoutControl1.Controls.Add(Me.CheckEditTlacCisloTov)
        Me.LayoutControl1.Controls.Add(Me.CheckEditnetlacPoznPolozky)
        Me.LayoutControl1.Controls.Add(Me.CheckEditNeSpodTextDokl)
        Me.LayoutControl1.Controls.Add(Me.CheckEditNeVrchTextDokl)
        Me.LayoutControl1.Controls.Add(Me.CheckEditTlacCenuPoloziek)
        Me.LayoutControl1.Controls.Add(Me.SeparatorControl21)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-1246, 128, 650, 400)
        Me.LayoutControl1.Padding = New System.Windows.Forms.Padding(5)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(627, 455)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'BCheckEditZjednotitKopie
        '
        Me.BCheckEditZjednotitKopie.EditValue = True
        Me.BCheckEditZjednotitKopie.EnterIndex = 0
        Me.BCheckEditZjednotitKopie.EnterStop = False
        Me.BCheckEditZjednotitKopie.HodnotaAutomatickyPamatat = True
        Me.BCheckEditZjednotitKopie.Location = New System.Drawing.Point(12, 342)
        Me.BCheckEditZjednotitKopie.Name = "BCheckEditZjednotitKopie"
        Me.BCheckEditZjednotitKopie.Properties.Caption = "Zjednotiť kópie"
        Me.BCheckEditZjednotitKopie.Size = New System.Drawing.Size(603, 20)
        Me.BCheckEditZjednotitKopie.StyleController = Me.LayoutControl1
        Me.BCheckEditZjednotitKopie.TabIndex = 27
        '
        'CheckEditRozpisVedlMJ
        '
        Me.CheckEditRozpisVedlMJ.EnterIndex = 0
        Me.CheckEditRozpisVedlMJ.EnterStop = False
        Me.CheckEditRozpisVedlMJ.HodnotaAutomatickyPamatat = False
        Me.CheckEditRozpisVedlMJ.Location = New System.Drawing.Point(219, 126)
        Me.CheckEditRozpisVedlMJ.Name = "CheckEditRozpisVedlMJ"
        Me.CheckEditRozpisVedlMJ.Properties.Caption = "Rozpísať vedľajšiu MJ"
        Me.CheckEditRozpisVedlMJ.Size = New System.Drawing.Size(192, 20)
        Me.CheckEditRozpisVedlMJ.StyleController = Me.LayoutControl1
        Me.CheckEditRozpisVedlMJ.TabIndex = 26
        '
        'CheckEditTlacitHmotnost
        '
        Me.CheckEditTlacitHmotnost.EnterIndex = 0
        Me.CheckEditTlacitHmotnost.EnterStop = False
        Me.CheckEditTlacitHmotnost.HodnotaAutomatickyPamatat = False
        Me.CheckEditTlacitHmotnost.Location = New System.Drawing.Point(425, 102)
        Me.CheckEditTlacitHmotnost.Name = "CheckEditTlacitHmotnost"
        Me.CheckEditTlacitHmotnost.Properties.Caption = "Tlačiť hmotnosť"
        Me.CheckEditTlacitHmotnost.Size = New System.Drawing.Size(190, 20)
        Me.CheckEditTlacitHmotnost.StyleController = Me.LayoutControl1
        Me.CheckEditTlacitHmotnost.TabIndex = 25
        '
        'BCheckEditTlacObaly
        '
        Me.BCheckEditTlacObaly.EnterIndex = 0
        Me.BCheckEditTlacObaly.EnterStop = False
        Me.BCheckEditTlacObaly.HodnotaAutomatickyPamatat = False
        Me.BCheckEditTlacObaly.Location = New System.Drawing.Point(219, 102)
        Me.BCheckEditTlacObaly.Name = "BCheckEditTlacObaly"
        Me.BCheckEditTlacObaly.Properties.Caption = "Tlačiť obaly"
        Me.BCheckEditTlacObaly.Size = New System.Drawing.Size(192, 20)
        Me.BCheckEditTlacObaly.StyleController = Me.LayoutControl1
        Me.BCheckEditTlacObaly.TabIndex = 24
        '
        'BCheckEditTlacKatCislo
        '
        Me.BCheckEditTlacKatCislo.EnterIndex = 0
        Me.BCheckEditTlacKatCislo.EnterStop = False
        Me.BCheckEditTlacKatCislo.HodnotaAutomatickyPamatat = False
        Me.BCheckEditTlacKatCislo.Location = New System.Drawing.Point(12, 78)
        Me.BCheckEditTlacKatCislo.Name = "BCheckEditTlacKatCislo"
        Me.BCheckEditTlacKatCislo.Properties.Caption = "Tlačiť katalógové číslo"
        Me.BCheckEditTlacKatCislo.Size = New System.Drawing.Size(193, 20)
        Me.BCheckEditTlacKatCislo.StyleController = Me.LayoutControl1
        Me.BCheckEditTlacKatCislo.TabIndex = 23
        '
        'BCheckEditTlacitNazov3
        '
        Me.BCheckEditTlacitNazov3.EnterIndex = 0
        Me.BCheckEditTlacitNazov3.EnterStop = False
        Me.BCheckEditTlacitNazov3.HodnotaAutomatickyPamatat = False
        Me.BCheckEditTlacitNazov3.Location = New System.Drawing.Point(425, 78)
        Me.BCheckEditTlacitNazov3.Name = "BCheckEditTlacitNazov3"
        Me.BCheckEditTlacitNazov3.Properties.Caption = "Tlačiť názov 3"
        Me.BCheckEditTlacitNazov3.Size = New System.Drawing.Size(190, 20)
        Me.BCheckEditTlacitNazov3.StyleController = Me.LayoutControl1
        Me.BCheckEditTlacitNazov3.TabIndex = 22
        '
        'BCheckEditTlacitNazov2
        '
        Me.BCheckEditTlacitNazov2.EnterIndex = 0
        Me.BCheckEditTlacitNazov2.EnterStop = False
        Me.BCheckEditTlacitNazov2.HodnotaAutomatickyPamatat = False
        Me.BCheckEditTlacitNazov2.Location = New System.Drawing.Point(219, 78)
        Me.BCheckEditTlacitNazov2.Name = "BCheckEditTlacitNazov2"
        Me.BCheckEditTlacitNazov2.Properties.Caption = "Tlačiť názov 2"
        Me.BCheckEditTlacitNazov2.Size = New System.Drawing.Size(192, 20)
        Me.BCheckEditTlacitNazov2.StyleController = Me.LayoutControl1
        Me.BCheckEditTlacitNazov2.TabIndex = 21
        '
        'BImageComboBoxCoTlacPriAltKlavese
        '
        Me.BImageComboBoxCoTlacPriAltKlavese.EnterIndex = 0
        Me.BImageComboBoxCoTlacPriAltKlavese.EnterStop = False
        Me.BImageComboBoxCoTlacPriAltKlavese.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxCoTlacPriAltKlavese.Location = New System.Drawing.Point(177, 294)
        Me.BImageComboBoxCoTlacPriAltKlavese.Name = "BImageComboBoxCoTlacPriAltKlavese"
        Me.BImageComboBoxCoTlacPriAltKlavese.NoUpAndDown = True
        Me.BImageComboBoxCoTlacPriAltKlavese.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxCoTlacPriAltKlavese.Size = New System.Drawing.Size(234, 20)
        Me.BImageComboBoxCoTlacPriAltKlavese.StyleController = Me.LayoutControl1
        Me.BImageComboBoxCoTlacPriAltKlavese.TabIndex = 20
        '
        'BSpinEditPocKopii
        '
        Me.BSpinEditPocKopii.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditPocKopii.Location = New System.Drawing.Point(177, 318)
        Me.BSpinEditPocKopii.Name = "BSpinEditPocKopii"
        Me.BSpinEditPocKopii.NoUpAndDown = True
        Me.BSpinEditPocKopii.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditPocKopii.Size = New System.Drawing.Size(50, 20)
        Me.BSpinEditPocKopii.StyleController = Me.LayoutControl1
        Me.BSpinEditPocKopii.TabIndex = 19
        '
        'BImageComboBoxCoTlacPriKlavese
        '
        Me.BImageComboBoxCoTlacPriKlavese.EnterIndex = 0
        Me.BImageComboBoxCoTlacPriKlavese.EnterStop = False
        Me.BImageComboBoxCoTlacPriKlavese.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxCoTlacPriKlavese.Location = New System.Drawing.Point(177, 270)
        Me.BImageComboBoxCoTlacPriKlavese.Name = "BImageComboBoxCoTlacPriKlavese"
        Me.BImageComboBoxCoTlacPriKlavese.NoUpAndDown = True
        Me.BImageComboBoxCoTlacPriKlavese.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxCoTlacPriKlavese.Size = New System.Drawing.Size(234, 20)
        Me.BImageComboBoxCoTlacPriKlavese.StyleController = Me.LayoutControl1
        Me.BImageComboBoxCoTlacPriKlavese.TabIndex = 18
        '
        'BImageComboBoxSposobTlacPoVyst
        '
        Me.BImageComboBoxSposobTlacPoVyst.EnterIndex = 0
        Me.BImageComboBoxSposobTlacPoVyst.EnterStop = False
        Me.BImageComboBoxSposobTlacPoVyst.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxSposobTlacPoVyst.Location = New System.Drawing.Point(177, 246)
        Me.BImageComboBoxSposobTlacPoVyst.Name = "BImageComboBoxSposobTlacPoVyst"
        Me.BImageComboBoxSposobTlacPoVyst.NoUpAndDown = True
        Me.BImageComboBoxSposobTlacPoVyst.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxSposobTlacPoVyst.Size = New System.Drawing.Size(234, 20)
        Me.BImageComboBoxSposobTlacPoVyst.StyleController = Me.LayoutControl1
        Me.BImageComboBoxSposobTlacPoVyst.TabIndex = 17
        '
        'SeparatorControl2
        '
        Me.SeparatorControl2.Location = New System.Drawing.Point(12, 222)
        Me.SeparatorControl2.Name = "SeparatorControl2"
        Me.SeparatorControl2.Size = New System.Drawing.Size(603, 20)
        Me.SeparatorControl2.TabIndex = 16
        '
        'CheckEditTriedVzostupne
        '
        Me.CheckEditTriedVzostupne.Location = New System.Drawing.Point(415, 198)
        Me.CheckEditTriedVzostupne.Name = "CheckEditTriedVzostupne"
        Me.CheckEditTriedVzostupne.Properties.Caption = "Z->A"
        Me.CheckEditTriedVzostupne.Size = New System.Drawing.Size(48, 20)
        Me.CheckEditTriedVzostupne.StyleController = Me.LayoutControl1
        Me.CheckEditTriedVzostupne.TabIndex = 15
        '
        'BImageComboBoxEditTriedPoloziek
        '
        Me.BImageComboBoxEditTriedPoloziek.EnterIndex = 0
        Me.BImageComboBoxEditTriedPoloziek.EnterStop = False
        Me.BImageComboBoxEditTriedPoloziek.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTriedPoloziek.Location = New System.Drawing.Point(177, 198)
        Me.BImageComboBoxEditTriedPoloziek.Name = "BImageComboBoxEditTriedPoloziek"
        Me.BImageComboBoxEditTriedPoloziek.NoUpAndDown = True
        Me.BImageComboBoxEditTriedPoloziek.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTriedPoloziek.Size = New System.Drawing.Size(234, 20)
        Me.BImageComboBoxEditTriedPoloziek.StyleController = Me.LayoutControl1
        Me.BImageComboBoxEditTriedPoloziek.TabIndex = 14
        '
        'SeparatorControl1
        '
        Me.SeparatorControl1.Location = New System.Drawing.Point(12, 174)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Size = New System.Drawing.Size(603, 20)
        Me.SeparatorControl1.TabIndex = 13
        '
        'BTextEditKoncovka
        '
        Me.BTextEditKoncovka.EnterIndex = 0
        Me.BTextEditKoncovka.EnterStop = False
        Me.BTextEditKoncovka.HodnotaAutomatickyPamatat = False
        Me.BTextEditKoncovka.Location = New System.Drawing.Point(301, 150)
        Me.BTextEditKoncovka.Name = "BTextEditKoncovka"
        Me.BTextEditKoncovka.NoUpAndDown = True
        Me.BTextEditKoncovka.ReadOnlyKeepNormalColors = True
        Me.BTextEditKoncovka.Size = New System.Drawing.Size(110, 20)
        Me.BTextEditKoncovka.StyleController = Me.LayoutControl1
        Me.BTextEditKoncovka.TabIndex = 12
        '
        'BGridLookUpEditPostfix
        '
        Me.BGridLookUpEditPostfix.DetailMember = Nothing
        Me.BGridLookUpEditPostfix.EditValue = "-"
        Me.BGridLookUpEditPostfix.EditValueObject = Nothing
        Me.BGridLookUpEditPostfix.EnterIndex = 0
        Me.BGridLookUpEditPostfix.EnterMoveNextControl = True
        Me.BGridLookUpEditPostfix.EnterStop = False
        Me.BGridLookUpEditPostfix.Funkcie = Nothing
        Me.BGridLookUpEditPostfix.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditPostfix.Location = New System.Drawing.Point(117, 126)
        Me.BGridLookUpEditPostfix.Name = "BGridLookUpEditPostfix"
        Me.BGridLookUpEditPostfix.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditPostfix.NoUpAndDown = False
        Me.BGridLookUpEditPostfix.ParentObject = Nothing
        Me.BGridLookUpEditPostfix.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditPostfix.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditPostfix.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditPostfix.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditPostfix.Properties.NullText = "-"
        Me.BGridLookUpEditPostfix.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditPostfix.Size = New System.Drawing.Size(88, 20)
        Me.BGridLookUpEditPostfix.StyleController = Me.LayoutControl1
        Me.BGridLookUpEditPostfix.TabIndex = 11
        Me.BGridLookUpEditPostfix.ToolTip = "Číselník - F3"
        Me.BGridLookUpEditPostfix.VypniEditTlacitka = True
        Me.BGridLookUpEditPostfix.VypniTriBodkyTlacitka = True
        Me.BGridLookUpEditPostfix.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'CheckEditTalcObrazKarty
        '
        Me.CheckEditTalcObrazKarty.Location = New System.Drawing.Point(12, 102)
        Me.CheckEditTalcObrazKarty.Name = "CheckEditTalcObrazKarty"
        Me.CheckEditTalcObrazKarty.Properties.Caption = "Tlačiť obrázky k položkám"
        Me.CheckEditTalcObrazKarty.Size = New System.Drawing.Size(193, 20)
        Me.CheckEditTalcObrazKarty.StyleController = Me.LayoutControl1
        Me.CheckEditTalcObrazKarty.TabIndex = 10
        '
        'CheckEditTlacEANPoloziek
        '
        Me.CheckEditTlacEANPoloziek.Location = New System.Drawing.Point(219, 54)
        Me.CheckEditTlacEANPoloziek.Name = "CheckEditTlacEANPoloziek"
        Me.CheckEditTlacEANPoloziek.Properties.Caption = "Tlačiť EAN"
        Me.CheckEditTlacEANPoloziek.Size = New System.Drawing.Size(192, 20)
        Me.CheckEditTlacEANPoloziek.StyleController = Me.LayoutControl1
        Me.CheckEditTlacEANPoloziek.TabIndex = 8
        '
        'CheckEditTlacCisloTov
        '
        Me.CheckEditTlacCisloTov.Location = New System.Drawing.Point(12, 54)
        Me.CheckEditTlacCisloTov.Name = "CheckEditTlacCisloTov"
        Me.CheckEditTlacCisloTov.Properties.Caption = "Tlačiť číslo tovaru"
        Me.CheckEditTlacCisloTov.Size = New System.Drawing.Size(193, 20)
        Me.CheckEditTlacCisloTov.StyleController = Me.LayoutControl1
        Me.CheckEditTlacCisloTov.TabIndex = 7
        '
        'CheckEditnetlacPoznPolozky
        '
        Me.CheckEditnetlacPoznPolozky.Location = New System.Drawing.Point(425, 30)
        Me.CheckEditnetlacPoznPolozky.Name = "CheckEditnetlacPoznPolozky"
        Me.CheckEditnetlacPoznPolozky.Properties.Caption = "Tlačiť texty k položkám"
        Me.CheckEditnetlacPoznPolozky.Size = New System.Drawing.Size(190, 20)
        Me.CheckEditnetlacPoznPolozky.StyleController = Me.LayoutControl1
        Me.CheckEditnetlacPoznPolozky.TabIndex = 6
        '
        'CheckEditNeSpodTextDokl
        '
        Me.CheckEditNeSpodTextDokl.Location = New System.Drawing.Point(219, 30)
        Me.CheckEditNeSpodTextDokl.Name = "CheckEditNeSpodTextDokl"
        Me.CheckEditNeSpodTextDokl.Properties.Caption = "Tlačiť spodný text dokladu"
        Me.CheckEditNeSpodTextDokl.Size = New System.Drawing.Size(192, 20)
        Me.CheckEditNeSpodTextDokl.StyleController = Me.LayoutControl1
        Me.CheckEditNeSpodTextDokl.TabIndex = 5
        '
        'CheckEditNeVrchTextDokl
        '
        Me.CheckEditNeVrchTextDokl.Location = New System.Drawing.Point(12, 30)
        Me.CheckEditNeVrchTextDokl.Name = "CheckEditNeVrchTextDokl"
        Me.CheckEditNeVrchTextDokl.Properties.Caption = "Tlačiť vrchný text dokladu"
        Me.CheckEditNeVrchTextDokl.Size = New System.Drawing.Size(193, 20)
        Me.CheckEditNeVrchTextDokl.StyleController = Me.LayoutControl1
        Me.CheckEditNeVrchTextDokl.TabIndex = 4
        '
        'CheckEditTlacCenuPoloziek
        '
        Me.CheckEditTlacCenuPoloziek.Location = New System.Drawing.Point(425, 54)
        Me.CheckEditTlacCenuPoloziek.Name = "CheckEditTlacCenuPoloziek"
        Me.CheckEditTlacCenuPoloziek.Properties.Caption = "Tlačiť cenu na položkách"
        Me.CheckEditTlacCenuPoloziek.Size = New System.Drawing.Size(190, 20)
        Me.CheckEditTlacCenuPoloziek.StyleController = Me.LayoutControl1
        Me.CheckEditTlacCenuPoloziek.TabIndex = 10
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.EmptySpaceItem2, Me.LayoutControlItem1, Me.EmptySpaceItem4, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.EmptySpaceItem8, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.EmptySpaceItem9, Me.LayoutControlItem6, Me.EmptySpaceItem5, Me.LayoutControlItem17, Me.LayoutControlItemTlacitNazov2, Me.LayoutControlItemTlacitNazov3, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem9, Me.LayoutControlTlacitHmotnost, Me.LayoutControlItem20, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.LayoutControlItem8, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.layMnozstvoAlkoholu})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(627, 455)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.AppearanceItemCaption.FontSizeDelta = 2
        Me.EmptySpaceItem1.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.EmptySpaceItem1.AppearanceItemCaption.Options.UseFont = True
        Me.EmptySpaceItem1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItem1.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(607, 18)
        Me.EmptySpaceItem1.Text = "Objednávka vystavená"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(88, 0)
        Me.EmptySpaceItem1.TextVisible = True
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(455, 186)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(152, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(403, 234)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(204, 72)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.CheckEditNeVrchTextDokl
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 18)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(197, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(197, 18)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 144)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.CheckEditNeSpodTextDokl
        Me.LayoutControlItem2.Location = New System.Drawing.Point(207, 18)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(196, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.CheckEditnetlacPoznPolozky
        Me.LayoutControlItem3.Location = New System.Drawing.Point(413, 18)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(194, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.CheckEditTlacCisloTov
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 42)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(197, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.CheckEditTlacEANPoloziek
        Me.LayoutControlItem5.Location = New System.Drawing.Point(207, 42)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(196, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.CheckEditTalcObrazKarty
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(197, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.SeparatorControl1
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 162)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(209, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BImageComboBoxEditTriedPoloziek
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 186)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(403, 24)
        Me.LayoutControlItem11.Text = "Zotriedenie položiek"
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(160, 20)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.CheckEditTriedVzostupne
        Me.LayoutControlItem12.Location = New System.Drawing.Point(403, 186)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(52, 24)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.SeparatorControl2
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 210)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(209, 24)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 401)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(607, 34)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BImageComboBoxSposobTlacPoVyst
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 234)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(403, 24)
        Me.LayoutControlItem14.Text = "Po vystavení nového dokladu"
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(160, 20)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BImageComboBoxCoTlacPriKlavese
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 258)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(403, 24)
        Me.LayoutControlItem15.Text = "Po stlačení klávesy ""O"""
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(160, 20)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BSpinEditPocKopii
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 306)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(219, 24)
        Me.LayoutControlItem16.Text = "Počet kópií pre tlač"
        Me.LayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(160, 20)
        Me.LayoutControlItem16.TextToControlDistance = 5
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(219, 306)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(388, 24)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BImageComboBoxCoTlacPriAltKlavese
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 282)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(403, 24)
        Me.LayoutControlItem6.Text = "Po stlačení klávesy ""Alt + O"""
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(160, 20)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(403, 18)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 144)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.CheckEditTlacCenuPoloziek
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(413, 42)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(194, 24)
        Me.LayoutControlItem17.Text = "LayoutControlItem7"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItemTlacitNazov2
        '
        Me.LayoutControlItemTlacitNazov2.Control = Me.BCheckEditTlacitNazov2
        Me.LayoutControlItemTlacitNazov2.Location = New System.Drawing.Point(207, 66)
        Me.LayoutControlItemTlacitNazov2.Name = "LayoutControlItemTlacitNazov2"
        Me.LayoutControlItemTlacitNazov2.Size = New System.Drawing.Size(196, 24)
        Me.LayoutControlItemTlacitNazov2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemTlacitNazov2.TextVisible = False
        '
        'LayoutControlItemTlacitNazov3
        '
        Me.LayoutControlItemTlacitNazov3.Control = Me.BCheckEditTlacitNazov3
        Me.LayoutControlItemTlacitNazov3.Location = New System.Drawing.Point(413, 66)
        Me.LayoutControlItemTlacitNazov3.Name = "LayoutControlItemTlacitNazov3"
        Me.LayoutControlItemTlacitNazov3.Size = New System.Drawing.Size(194, 24)
        Me.LayoutControlItemTlacitNazov3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemTlacitNazov3.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCheckEditTlacKatCislo
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 66)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(197, 24)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BCheckEditTlacObaly
        Me.LayoutControlItem19.Location = New System.Drawing.Point(207, 90)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(196, 24)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEditKoncovka
        Me.LayoutControlItem9.Location = New System.Drawing.Point(207, 138)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(196, 24)
        Me.LayoutControlItem9.Text = "Prípona obrázku"
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(77, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlTlacitHmotnost
        '
        Me.LayoutControlTlacitHmotnost.Control = Me.CheckEditTlacitHmotnost
        Me.LayoutControlTlacitHmotnost.Location = New System.Drawing.Point(413, 90)
        Me.LayoutControlTlacitHmotnost.Name = "LayoutControlTlacitHmotnost"
        Me.LayoutControlTlacitHmotnost.Size = New System.Drawing.Size(194, 24)
        Me.LayoutControlTlacitHmotnost.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlTlacitHmotnost.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.CheckEditRozpisVedlMJ
        Me.LayoutControlItem20.Location = New System.Drawing.Point(207, 114)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(196, 24)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(413, 114)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(194, 48)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 138)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(197, 24)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BGridLookUpEditPostfix
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(197, 24)
        Me.LayoutControlItem8.Text = "PostFix obrázku"
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(100, 20)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BCheckEditZjednotitKopie
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 330)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'SeparatorControl21
        '
        Me.SeparatorControl21.Location = New System.Drawing.Point(12, 366)
        Me.SeparatorControl21.Name = "SeparatorControl21"
        Me.SeparatorControl21.Size = New System.Drawing.Size(603, 20)
        Me.SeparatorControl21.TabIndex = 16
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.SeparatorControl21
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 354)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(209, 24)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = "LayoutControlItem13"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'BRadioGroupMnozstvoAlkoholu
        '
        Me.BRadioGroupMnozstvoAlkoholu.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupMnozstvoAlkoholu.Location = New System.Drawing.Point(112, 390)
        Me.BRadioGroupMnozstvoAlkoholu.Name = "BRadioGroupMnozstvoAlkoholu"
        Me.BRadioGroupMnozstvoAlkoholu.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupMnozstvoAlkoholu.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupMnozstvoAlkoholu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupMnozstvoAlkoholu.Size = New System.Drawing.Size(503, 19)
        Me.BRadioGroupMnozstvoAlkoholu.StyleController = Me.LayoutControl1
        Me.BRadioGroupMnozstvoAlkoholu.TabIndex = 28
        '
        'layMnozstvoAlkoholu
        '
        Me.layMnozstvoAlkoholu.Control = Me.BRadioGroupMnozstvoAlkoholu
        Me.layMnozstvoAlkoholu.Location = New System.Drawing.Point(0, 378)
        Me.layMnozstvoAlkoholu.Name = "layMnozstvoAlkoholu"
        Me.layMnozstvoAlkoholu.Size = New System.Drawing.Size(607, 23)
        Me.layMnozstvoAlkoholu.Text = "Množstvo alkoholu"
        Me.layMnozstvoAlkoholu.TextSize = New System.Drawing.Size(88, 13)
        '
        'TlacakOVparametre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "TlacakOVparametre"
        Me.Size = New System.Drawing.Size(627, 455)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditZjednotitKopie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditRozpisVedlMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTlacitHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacObaly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacKatCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitNazov3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitNazov2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxCoTlacPriAltKlavese.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPocKopii.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxCoTlacPriKlavese.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxSposobTlacPoVyst.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTriedVzostupne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTriedPoloziek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKoncovka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditPostfix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTalcObrazKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTlacEANPoloziek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTlacCisloTov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditnetlacPoznPolozky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditNeSpodTextDokl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditNeVrchTextDokl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTlacCenuPoloziek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTlacitNazov2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTlacitNazov3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlTlacitHmotnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupMnozstvoAlkoholu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMnozstvoAlkoholu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents CheckEditNeVrchTextDokl As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents CheckEditNeSpodTextDokl As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents CheckEditnetlacPoznPolozky As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents CheckEditTlacCisloTov As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents CheckEditTlacEANPoloziek As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents CheckEditTalcObrazKarty As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditPostfix As Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKoncovka As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditTriedPoloziek As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents CheckEditTriedVzostupne As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents SeparatorControl2 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxSposobTlacPoVyst As Fw.Win.bImageComboBoxEdit
    Friend WithEvents EmptySpaceItem8 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxCoTlacPriKlavese As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditPocKopii As Fw.Win.bSpinEdit
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxCoTlacPriAltKlavese As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents CheckEditTlacCenuPoloziek As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacitNazov3 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditTlacitNazov2 As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemTlacitNazov2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemTlacitNazov3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditTlacKatCislo As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditTlacObaly As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckEditTlacitHmotnost As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlTlacitHmotnost As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckEditRozpisVedlMJ As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditZjednotitKopie As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BRadioGroupMnozstvoAlkoholu As Fw.Win.bRadioGroup
    Friend WithEvents SeparatorControl21 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layMnozstvoAlkoholu As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
