Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportWinSHOP
    Inherits ImportWinVfp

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportWinSHOP))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButton27 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditImpPrilohy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditAktExistDoklad = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButton26 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton25 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton23 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton22 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton20 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEdit2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditRok = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BSimpleButton13 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditLogujLenChyby = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButton4 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonKoniec = New ObneDor.Fw.Win.bSimpleButton()
        Me.BMemoEditImport = New ObneDor.Fw.Win.bMemoEdit()
        Me.BButtonAdresaWinOasis = New ObneDor.Fw.Win.bButtonEdit()
        Me.chkAktualizovatPol = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonLogSubor = New ObneDor.Fw.Win.bSimpleButton()
        Me.BComboBoxEditObdobia = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BSearchLookUpEditXnoFisPokl = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BButtonEdit1 = New ObneDor.Fw.Win.bButtonEdit()
        Me.BCheckEditAktExitZak = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroupImport = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem37 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem13 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem14 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem36 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem15 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem16 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroupPriebeh = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupParametre = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem42 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem43 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem18 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem19 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditImpPrilohy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAktExistDoklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditLogujLenChyby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditImport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonAdresaWinOasis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAktualizovatPol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditObdobia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoFisPokl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAktExitZak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPriebeh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupParametre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton27)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditImpPrilohy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAktExistDoklad)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton26)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton25)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton23)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton22)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton20)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton13)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditLogujLenChyby)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton4)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditImport)
        Me.BLayoutControl1.Controls.Add(Me.BButtonAdresaWinOasis)
        Me.BLayoutControl1.Controls.Add(Me.chkAktualizovatPol)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonLogSubor)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditObdobia)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoFisPokl)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAktExitZak)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem5})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(488, 349, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BSimpleButton27
        '
        Me.BSimpleButton27.EnterIndex = 0
        Me.BSimpleButton27.EnterMoveNextControl = False
        Me.BSimpleButton27.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton27, "BSimpleButton27")
        Me.BSimpleButton27.Name = "BSimpleButton27"
        Me.BSimpleButton27.PaintDisabledAsEnabled = False
        Me.BSimpleButton27.StyleController = Me.BLayoutControl1
        '
        'BCheckEditImpPrilohy
        '
        Me.BCheckEditImpPrilohy.EnterIndex = 0
        Me.BCheckEditImpPrilohy.EnterStop = False
        Me.BCheckEditImpPrilohy.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditImpPrilohy, "BCheckEditImpPrilohy")
        Me.BCheckEditImpPrilohy.Name = "BCheckEditImpPrilohy"
        Me.BCheckEditImpPrilohy.Properties.Caption = resources.GetString("BCheckEditImpPrilohy.Properties.Caption")
        Me.BCheckEditImpPrilohy.StyleController = Me.BLayoutControl1
        '
        'BCheckEditAktExistDoklad
        '
        Me.BCheckEditAktExistDoklad.EnterIndex = 0
        Me.BCheckEditAktExistDoklad.EnterStop = False
        Me.BCheckEditAktExistDoklad.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditAktExistDoklad, "BCheckEditAktExistDoklad")
        Me.BCheckEditAktExistDoklad.Name = "BCheckEditAktExistDoklad"
        Me.BCheckEditAktExistDoklad.Properties.Caption = resources.GetString("BCheckEditAktExistDoklad.Properties.Caption")
        Me.BCheckEditAktExistDoklad.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton26
        '
        Me.BSimpleButton26.EnterIndex = 0
        Me.BSimpleButton26.EnterMoveNextControl = False
        Me.BSimpleButton26.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton26, "BSimpleButton26")
        Me.BSimpleButton26.Name = "BSimpleButton26"
        Me.BSimpleButton26.PaintDisabledAsEnabled = False
        Me.BSimpleButton26.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton25
        '
        Me.BSimpleButton25.EnterIndex = 0
        Me.BSimpleButton25.EnterMoveNextControl = False
        Me.BSimpleButton25.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton25, "BSimpleButton25")
        Me.BSimpleButton25.Name = "BSimpleButton25"
        Me.BSimpleButton25.PaintDisabledAsEnabled = False
        Me.BSimpleButton25.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton23
        '
        Me.BSimpleButton23.EnterIndex = 0
        Me.BSimpleButton23.EnterMoveNextControl = False
        Me.BSimpleButton23.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton23, "BSimpleButton23")
        Me.BSimpleButton23.Name = "BSimpleButton23"
        Me.BSimpleButton23.PaintDisabledAsEnabled = False
        Me.BSimpleButton23.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton22
        '
        Me.BSimpleButton22.EnterIndex = 0
        Me.BSimpleButton22.EnterMoveNextControl = False
        Me.BSimpleButton22.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton22, "BSimpleButton22")
        Me.BSimpleButton22.Name = "BSimpleButton22"
        Me.BSimpleButton22.PaintDisabledAsEnabled = False
        Me.BSimpleButton22.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton20
        '
        Me.BSimpleButton20.EnterIndex = 0
        Me.BSimpleButton20.EnterMoveNextControl = False
        Me.BSimpleButton20.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton20, "BSimpleButton20")
        Me.BSimpleButton20.Name = "BSimpleButton20"
        Me.BSimpleButton20.PaintDisabledAsEnabled = False
        Me.BSimpleButton20.StyleController = Me.BLayoutControl1
        '
        'BTextEdit2
        '
        Me.BTextEdit2.EnterIndex = 0
        Me.BTextEdit2.EnterStop = False
        Me.BTextEdit2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit2, "BTextEdit2")
        Me.BTextEdit2.Name = "BTextEdit2"
        Me.BTextEdit2.NoUpAndDown = True
        Me.BTextEdit2.Properties.ReadOnly = True
        Me.BTextEdit2.ReadOnlyKeepNormalColors = True
        Me.BTextEdit2.StyleController = Me.BLayoutControl1
        Me.BTextEdit2.TabStop = False
        '
        'BTextEdit1
        '
        Me.BTextEdit1.EnterIndex = 0
        Me.BTextEdit1.EnterStop = False
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit1, "BTextEdit1")
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.Properties.ReadOnly = True
        Me.BTextEdit1.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1.StyleController = Me.BLayoutControl1
        Me.BTextEdit1.TabStop = False
        '
        'BGridLookUpEditRok
        '
        Me.BGridLookUpEditRok.DajLenPrezeranie = False
        Me.BGridLookUpEditRok.EditValueObject = Nothing
        Me.BGridLookUpEditRok.EnterIndex = 0
        Me.BGridLookUpEditRok.EnterStop = False
        Me.BGridLookUpEditRok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditRok, "BGridLookUpEditRok")
        Me.BGridLookUpEditRok.Name = "BGridLookUpEditRok"
        Me.BGridLookUpEditRok.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditRok.NoUpAndDown = True
        Me.BGridLookUpEditRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditRok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditRok.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditRok.VypniTriBodkyTlacitka = False
        '
        'BSimpleButton13
        '
        Me.BSimpleButton13.EnterIndex = 0
        Me.BSimpleButton13.EnterMoveNextControl = False
        Me.BSimpleButton13.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton13, "BSimpleButton13")
        Me.BSimpleButton13.Name = "BSimpleButton13"
        Me.BSimpleButton13.PaintDisabledAsEnabled = False
        Me.BSimpleButton13.StyleController = Me.BLayoutControl1
        '
        'BCheckEditLogujLenChyby
        '
        Me.BCheckEditLogujLenChyby.EnterIndex = 0
        Me.BCheckEditLogujLenChyby.EnterStop = False
        Me.BCheckEditLogujLenChyby.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditLogujLenChyby, "BCheckEditLogujLenChyby")
        Me.BCheckEditLogujLenChyby.Name = "BCheckEditLogujLenChyby"
        Me.BCheckEditLogujLenChyby.Properties.Caption = resources.GetString("BCheckEditLogujLenChyby.Properties.Caption")
        Me.BCheckEditLogujLenChyby.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton4
        '
        Me.BSimpleButton4.EnterIndex = 0
        Me.BSimpleButton4.EnterMoveNextControl = False
        Me.BSimpleButton4.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton4, "BSimpleButton4")
        Me.BSimpleButton4.Name = "BSimpleButton4"
        Me.BSimpleButton4.PaintDisabledAsEnabled = False
        Me.BSimpleButton4.StyleController = Me.BLayoutControl1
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
        'BSimpleButtonKoniec
        '
        Me.BSimpleButtonKoniec.EnterIndex = 0
        Me.BSimpleButtonKoniec.EnterMoveNextControl = False
        Me.BSimpleButtonKoniec.EnterStop = False
        Me.BSimpleButtonKoniec.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonKoniec.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonKoniec, "BSimpleButtonKoniec")
        Me.BSimpleButtonKoniec.Name = "BSimpleButtonKoniec"
        Me.BSimpleButtonKoniec.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKoniec.StyleController = Me.BLayoutControl1
        '
        'BMemoEditImport
        '
        resources.ApplyResources(Me.BMemoEditImport, "BMemoEditImport")
        Me.BMemoEditImport.Name = "BMemoEditImport"
        Me.BMemoEditImport.NoUpAndDown = False
        Me.BMemoEditImport.Properties.ReadOnly = True
        Me.BMemoEditImport.Properties.WordWrap = False
        Me.BMemoEditImport.StyleController = Me.BLayoutControl1
        '
        'BButtonAdresaWinOasis
        '
        Me.BButtonAdresaWinOasis.EnterIndex = 0
        Me.BButtonAdresaWinOasis.EnterStop = False
        Me.BButtonAdresaWinOasis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonAdresaWinOasis, "BButtonAdresaWinOasis")
        Me.BButtonAdresaWinOasis.Name = "BButtonAdresaWinOasis"
        Me.BButtonAdresaWinOasis.NoUpAndDown = True
        Me.BButtonAdresaWinOasis.Properties.ReadOnly = True
        Me.BButtonAdresaWinOasis.StyleController = Me.BLayoutControl1
        Me.BButtonAdresaWinOasis.TabStop = False
        Me.BButtonAdresaWinOasis.UseWaitCursor = True
        '
        'chkAktualizovatPol
        '
        Me.chkAktualizovatPol.EnterIndex = 0
        Me.chkAktualizovatPol.EnterStop = False
        Me.chkAktualizovatPol.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.chkAktualizovatPol, "chkAktualizovatPol")
        Me.chkAktualizovatPol.Name = "chkAktualizovatPol"
        Me.chkAktualizovatPol.Properties.Caption = resources.GetString("chkAktualizovatPol.Properties.Caption")
        Me.chkAktualizovatPol.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonLogSubor
        '
        Me.BSimpleButtonLogSubor.EnterIndex = 0
        Me.BSimpleButtonLogSubor.EnterMoveNextControl = False
        Me.BSimpleButtonLogSubor.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonLogSubor, "BSimpleButtonLogSubor")
        Me.BSimpleButtonLogSubor.Name = "BSimpleButtonLogSubor"
        Me.BSimpleButtonLogSubor.PaintDisabledAsEnabled = False
        Me.BSimpleButtonLogSubor.StyleController = Me.BLayoutControl1
        '
        'BComboBoxEditObdobia
        '
        Me.BComboBoxEditObdobia.EnterIndex = 0
        Me.BComboBoxEditObdobia.EnterStop = False
        Me.BComboBoxEditObdobia.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BComboBoxEditObdobia, "BComboBoxEditObdobia")
        Me.BComboBoxEditObdobia.Name = "BComboBoxEditObdobia"
        Me.BComboBoxEditObdobia.NoUpAndDown = False
        Me.BComboBoxEditObdobia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditObdobia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BComboBoxEditObdobia.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpEditXnoFisPokl
        '
        Me.BSearchLookUpEditXnoFisPokl.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoFisPokl.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoFisPokl.DetailMember = Nothing
        Me.BSearchLookUpEditXnoFisPokl.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoFisPokl.EnterIndex = 0
        Me.BSearchLookUpEditXnoFisPokl.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoFisPokl.EnterStop = False
        Me.BSearchLookUpEditXnoFisPokl.Funkcie = Nothing
        Me.BSearchLookUpEditXnoFisPokl.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BSearchLookUpEditXnoFisPokl, "BSearchLookUpEditXnoFisPokl")
        Me.BSearchLookUpEditXnoFisPokl.Name = "BSearchLookUpEditXnoFisPokl"
        Me.BSearchLookUpEditXnoFisPokl.NoUpAndDown = True
        Me.BSearchLookUpEditXnoFisPokl.OknoZVonka = False
        Me.BSearchLookUpEditXnoFisPokl.ParentObject = Nothing
        Me.BSearchLookUpEditXnoFisPokl.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoFisPokl.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditXnoFisPokl.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditXnoFisPokl.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoFisPokl.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoFisPokl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditXnoFisPokl.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditXnoFisPokl.Properties.NullText = resources.GetString("BSearchLookUpEditXnoFisPokl.Properties.NullText")
        Me.BSearchLookUpEditXnoFisPokl.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditXnoFisPokl.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoFisPokl.VypniEditTlacitka = True
        Me.BSearchLookUpEditXnoFisPokl.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditXnoFisPokl.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BButtonEdit1
        '
        Me.BButtonEdit1.EnterIndex = 0
        Me.BButtonEdit1.EnterStop = False
        Me.BButtonEdit1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEdit1, "BButtonEdit1")
        Me.BButtonEdit1.Name = "BButtonEdit1"
        Me.BButtonEdit1.NoUpAndDown = True
        Me.BButtonEdit1.Properties.ReadOnly = True
        Me.BButtonEdit1.StyleController = Me.BLayoutControl1
        Me.BButtonEdit1.TabStop = False
        Me.BButtonEdit1.UseWaitCursor = True
        '
        'BCheckEditAktExitZak
        '
        Me.BCheckEditAktExitZak.EnterIndex = 0
        Me.BCheckEditAktExitZak.EnterStop = False
        Me.BCheckEditAktExitZak.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditAktExitZak, "BCheckEditAktExitZak")
        Me.BCheckEditAktExitZak.Name = "BCheckEditAktExitZak"
        Me.BCheckEditAktExitZak.Properties.Caption = resources.GetString("BCheckEditAktExitZak.Properties.Caption")
        Me.BCheckEditAktExitZak.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCheckEditImpPrilohy
        Me.LayoutControlItem9.Location = New System.Drawing.Point(257, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(568, 92)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEdit1
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 67)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(307, 24)
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(129, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.TabbedControlGroup1, Me.LayoutControlItem6})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(730, 457)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 411)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(538, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupImport
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(710, 411)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupImport, Me.LayoutControlGroupPriebeh, Me.LayoutControlGroupParametre, Me.LayoutControlGroup7})
        '
        'LayoutControlGroupImport
        '
        resources.ApplyResources(Me.LayoutControlGroupImport, "LayoutControlGroupImport")
        Me.LayoutControlGroupImport.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem9, Me.SimpleLabelItem1, Me.LayoutControlItem11, Me.EmptySpaceItem3, Me.LayoutControlItem22, Me.SimpleLabelItem2, Me.LayoutControlItem34, Me.LayoutControlItem8, Me.LayoutControlItem14, Me.EmptySpaceItem13, Me.SimpleLabelItem3, Me.LayoutControlItem2, Me.EmptySpaceItem14, Me.LayoutControlItem36, Me.EmptySpaceItem12, Me.EmptySpaceItem15, Me.EmptySpaceItem16, Me.LayoutControlItem33, Me.LayoutControlItem32, Me.EmptySpaceItem17, Me.SimpleLabelItem4, Me.EmptySpaceItem18, Me.LayoutControlItem37, Me.LayoutControlItem35, Me.EmptySpaceItem19, Me.LayoutControlItem23, Me.EmptySpaceItem10, Me.EmptySpaceItem11, Me.EmptySpaceItem8})
        Me.LayoutControlGroupImport.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupImport.Name = "LayoutControlGroup2"
        Me.LayoutControlGroupImport.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupImport.Size = New System.Drawing.Size(686, 365)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BSimpleButton13
        Me.LayoutControlItem23.Location = New System.Drawing.Point(163, 106)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(156, 26)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 287)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(686, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.BSimpleButton23
        Me.LayoutControlItem37.Location = New System.Drawing.Point(0, 106)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(163, 26)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 132)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 20)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 20)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(686, 20)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 244)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(686, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(159, 13)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BGridLookUpEditRok
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 70)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(89, 26)
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BSimpleButton20
        Me.LayoutControlItem32.Location = New System.Drawing.Point(89, 70)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(74, 26)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 340)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(686, 25)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSimpleButton4
        Me.LayoutControlItem11.Location = New System.Drawing.Point(122, 314)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(154, 26)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(276, 314)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(410, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BComboBoxEditObdobia
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 314)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(122, 26)
        Me.LayoutControlItem22.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextToControlDistance = 0
        Me.LayoutControlItem22.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 224)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(0, 20)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 20)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(686, 20)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 297)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(686, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(138, 13)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BTextEdit2
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 176)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(434, 24)
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(80, 13)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BSearchLookUpEditXnoFisPokl
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(434, 24)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(80, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BButtonEdit1
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 200)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(434, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(80, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BSimpleButton27
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 261)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(145, 26)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(145, 261)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(541, 26)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(686, 17)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(127, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BButtonAdresaWinOasis
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(276, 26)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(434, 17)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(252, 26)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.BSimpleButton22
        Me.LayoutControlItem36.Location = New System.Drawing.Point(276, 17)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(158, 26)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(434, 152)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(252, 48)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(434, 200)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(252, 24)
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(319, 106)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(367, 26)
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroupPriebeh
        '
        Me.LayoutControlGroupPriebeh.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem13})
        Me.LayoutControlGroupPriebeh.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupPriebeh.Name = "item1"
        Me.LayoutControlGroupPriebeh.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPriebeh.Size = New System.Drawing.Size(686, 365)
        resources.ApplyResources(Me.LayoutControlGroupPriebeh, "LayoutControlGroupPriebeh")
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BMemoEditImport
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(686, 339)
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BSimpleButtonLogSubor
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 339)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(686, 26)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlGroupParametre
        '
        resources.ApplyResources(Me.LayoutControlGroupParametre, "LayoutControlGroupParametre")
        Me.LayoutControlGroupParametre.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem4, Me.LayoutControlItem18, Me.LayoutControlItem4, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.EmptySpaceItem1, Me.EmptySpaceItem6, Me.LayoutControlItem7})
        Me.LayoutControlGroupParametre.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupParametre.Name = "LayoutControlGroupParametre"
        Me.LayoutControlGroupParametre.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupParametre.Size = New System.Drawing.Size(686, 365)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 128)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(686, 237)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCheckEditLogujLenChyby
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(686, 23)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkAktualizovatPol
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 46)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(686, 23)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCheckEditAktExistDoklad
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(686, 23)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCheckEditAktExitZak
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 69)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(686, 23)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 92)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(686, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(177, 102)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(509, 26)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSimpleButton1
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 102)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(177, 26)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem7, Me.LayoutControlItem42, Me.LayoutControlItem43})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(686, 365)
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 26)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(686, 339)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.BSimpleButton25
        Me.LayoutControlItem42.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(342, 26)
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem42.TextVisible = False
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.BSimpleButton26
        Me.LayoutControlItem43.Location = New System.Drawing.Point(342, 0)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(344, 26)
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem43.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSimpleButtonKoniec
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(538, 411)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(172, 26)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(163, 70)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(523, 26)
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AllowHotTrack = False
        Me.SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem4.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 53)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(686, 17)
        Me.SimpleLabelItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(40, 13)
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.AllowHotTrack = False
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(0, 43)
        Me.EmptySpaceItem18.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem18.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(686, 10)
        Me.EmptySpaceItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.AllowHotTrack = False
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem19.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem19.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(686, 10)
        Me.EmptySpaceItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem19.TextSize = New System.Drawing.Size(0, 0)
        '
        'ImportWinSHOP
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "ImportWinSHOP"
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditImpPrilohy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAktExistDoklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditLogujLenChyby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditImport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonAdresaWinOasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAktualizovatPol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditObdobia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoFisPokl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAktExitZak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPriebeh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupParametre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BButtonAdresaWinOasis As Fw.Win.bButtonEdit
    Friend WithEvents BMemoEditImport As Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroupImport As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonKoniec As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupPriebeh As Fw.Win.bLayoutControlGroup
    Friend WithEvents chkAktualizovatPol As Fw.Win.bCheckEdit
    Friend WithEvents BSimpleButton4 As Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroupParametre As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonLogSubor As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditLogujLenChyby As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem18 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton13 As Fw.Win.bSimpleButton
    Friend WithEvents BGridLookUpEditRok As Fw.Win.bLookUpEdit
    Friend WithEvents BTextEdit2 As Fw.Win.bTextEdit
    Friend WithEvents BTextEdit1 As Fw.Win.bTextEdit
    Friend WithEvents BSimpleButton20 As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton22 As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton23 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlGroup7 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem7 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButton25 As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton26 As Fw.Win.bSimpleButton
    Friend WithEvents BComboBoxEditObdobia As Fw.Win.bComboBoxEdit
    Friend WithEvents BSearchLookUpEditXnoFisPokl As Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BButtonEdit1 As Fw.Win.bButtonEdit
    Friend WithEvents BCheckEditImpPrilohy As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditAktExistDoklad As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditAktExitZak As Fw.Win.bCheckEdit
    Friend WithEvents BSimpleButton27 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem23 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem37 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem33 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem32 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem22 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem11 As Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem34 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem35 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem13 As Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem14 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem36 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem42 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem43 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem12 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem16 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem17 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem18 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem19 As DevExpress.XtraLayout.EmptySpaceItem

End Class
End Namespace
