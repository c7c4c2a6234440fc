Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormInventarizaciaPokladne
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
        components = New System.ComponentModel.Container()
        RepositoryItemCalcEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        BEditMena = New ObneDor.Fw.Win.bButtonEdit()
        BSimpleButtonTlac = New ObneDor.Fw.Win.bSimpleButton()
        BDateEditSchvaleneDen = New ObneDor.Fw.Win.bDateEdit()
        BTextEditSchvalil = New ObneDor.Fw.Win.bTextEdit()
        BTextEditOsobaZodpZaInv = New ObneDor.Fw.Win.bTextEdit()
        BTextEditHmotneZodpOsoba = New ObneDor.Fw.Win.bTextEdit()
        BDateEditKoniecInventury = New ObneDor.Fw.Win.bDateEdit()
        BDateEditZaciatokInventury = New ObneDor.Fw.Win.bDateEdit()
        BCalcEditRozdiel = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditUcotvnyStav = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditFyzickyStav = New ObneDor.Fw.Win.bCalcEdit()
        RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        BEditUcetPokladne = New ObneDor.Fw.Win.bTextEdit()
        BEditNazovPokladne = New ObneDor.Fw.Win.bLookUpEdit()
        BDateEditDatumInventarizacie = New ObneDor.Fw.Win.bDateEdit()
        Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        BLayoutDatumInventarizacie = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        BLayoutNazovPokladne = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutUcetPokladne = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        BLayoutFyzickyStav = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutUcotvnyStav = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutRozdiel = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        BLayoutDatumZacatiaInventury = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutDatumKoncaInventury = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        BLayoutHmotneZodpovednaOsoba = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutOsobaZodpovednaZaInv = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        BLayoutSchvalil = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutDna = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        BLayoutMena = New ObneDor.Fw.Win.bLayoutControlItem()
        UPanelGridInventarizaciaPoklade1 = New ObneDor.EcoSun.Win.Pu.uPanelGridInventarizaciaPoklade()
        BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(RepositoryItemCalcEdit3, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(BEditMena.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditSchvaleneDen.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditSchvaleneDen.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditSchvalil.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditOsobaZodpZaInv.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditHmotneZodpOsoba.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditKoniecInventury.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditKoniecInventury.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditZaciatokInventury.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditZaciatokInventury.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCalcEditRozdiel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCalcEditUcotvnyStav.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCalcEditFyzickyStav.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(RepositoryItemCalcEdit1, ComponentModel.ISupportInitialize).BeginInit()
        CType(BEditUcetPokladne.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BEditNazovPokladne.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditDatumInventarizacie.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditDatumInventarizacie.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Root, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutDatumInventarizacie, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutNazovPokladne, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutUcetPokladne, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutFyzickyStav, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutUcotvnyStav, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutRozdiel, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutDatumZacatiaInventury, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutDatumKoncaInventury, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutHmotneZodpovednaOsoba, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutOsobaZodpovednaZaInv, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem5, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutSchvalil, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutDna, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem6, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem9, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem10, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem11, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem13, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem9, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem8, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem14, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem15, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem17, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutMena, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' RepositoryItemCalcEdit3
        ' 
        RepositoryItemCalcEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RepositoryItemCalcEdit3.Name = "RepositoryItemCalcEdit3"
        ' 
        ' BLayoutControl1
        ' 
        BLayoutControl1.Controls.Add(BEditMena)
        BLayoutControl1.Controls.Add(BSimpleButtonTlac)
        BLayoutControl1.Controls.Add(BDateEditSchvaleneDen)
        BLayoutControl1.Controls.Add(BTextEditSchvalil)
        BLayoutControl1.Controls.Add(BTextEditOsobaZodpZaInv)
        BLayoutControl1.Controls.Add(BTextEditHmotneZodpOsoba)
        BLayoutControl1.Controls.Add(BDateEditKoniecInventury)
        BLayoutControl1.Controls.Add(BDateEditZaciatokInventury)
        BLayoutControl1.Controls.Add(BCalcEditRozdiel)
        BLayoutControl1.Controls.Add(BCalcEditUcotvnyStav)
        BLayoutControl1.Controls.Add(BCalcEditFyzickyStav)
        BLayoutControl1.Controls.Add(UPanelGridInventarizaciaPoklade1)
        BLayoutControl1.Controls.Add(BEditUcetPokladne)
        BLayoutControl1.Controls.Add(BEditNazovPokladne)
        BLayoutControl1.Controls.Add(BDateEditDatumInventarizacie)
        BLayoutControl1.Dock = DockStyle.Fill
        BLayoutControl1.Location = New Point(0, 0)
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(1212, 204, 650, 400)
        BLayoutControl1.Root = Root
        BLayoutControl1.Size = New Size(640, 749)
        BLayoutControl1.TabIndex = 0
        BLayoutControl1.Text = "BLayoutControl1"
        ' 
        ' BEditMena
        ' 
        BEditMena.EnterIndex = 0
        BEditMena.EnterStop = False
        BEditMena.HodnotaAutomatickyPamatat = False
        BEditMena.Location = New Point(575, 46)
        BEditMena.Name = "BEditMena"
        BEditMena.NoUpAndDown = True
        BEditMena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        BEditMena.Size = New Size(53, 20)
        BEditMena.StyleController = BLayoutControl1
        BEditMena.TabIndex = 23
        ' 
        ' BSimpleButtonTlac
        ' 
        BSimpleButtonTlac.EnterIndex = 0
        BSimpleButtonTlac.EnterMoveNextControl = False
        BSimpleButtonTlac.EnterStop = False
        BSimpleButtonTlac.Location = New Point(322, 715)
        BSimpleButtonTlac.Name = "BSimpleButtonTlac"
        BSimpleButtonTlac.PaintDisabledAsEnabled = False
        BSimpleButtonTlac.Size = New Size(306, 22)
        BSimpleButtonTlac.StyleController = BLayoutControl1
        BSimpleButtonTlac.TabIndex = 22
        BSimpleButtonTlac.Text = "Tlač"
        ' 
        ' BDateEditSchvaleneDen
        ' 
        BDateEditSchvaleneDen.EditValue = Nothing
        BDateEditSchvaleneDen.EnterIndex = 0
        BDateEditSchvaleneDen.EnterStop = False
        BDateEditSchvaleneDen.HodnotaAutomatickyPamatat = False
        BDateEditSchvaleneDen.Location = New Point(425, 681)
        BDateEditSchvaleneDen.Name = "BDateEditSchvaleneDen"
        BDateEditSchvaleneDen.NoUpAndDown = True
        BDateEditSchvaleneDen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BDateEditSchvaleneDen.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BDateEditSchvaleneDen.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        BDateEditSchvaleneDen.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
        BDateEditSchvaleneDen.Size = New Size(203, 20)
        BDateEditSchvaleneDen.StyleController = BLayoutControl1
        BDateEditSchvaleneDen.TabIndex = 19
        ' 
        ' BTextEditSchvalil
        ' 
        BTextEditSchvalil.EnterIndex = 0
        BTextEditSchvalil.EnterStop = False
        BTextEditSchvalil.HodnotaAutomatickyPamatat = False
        BTextEditSchvalil.Location = New Point(52, 681)
        BTextEditSchvalil.Name = "BTextEditSchvalil"
        BTextEditSchvalil.NoUpAndDown = True
        BTextEditSchvalil.ReadOnlyKeepNormalColors = True
        BTextEditSchvalil.Size = New Size(176, 20)
        BTextEditSchvalil.StyleController = BLayoutControl1
        BTextEditSchvalil.TabIndex = 18
        ' 
        ' BTextEditOsobaZodpZaInv
        ' 
        BTextEditOsobaZodpZaInv.EnterIndex = 0
        BTextEditOsobaZodpZaInv.EnterStop = False
        BTextEditOsobaZodpZaInv.HodnotaAutomatickyPamatat = False
        BTextEditOsobaZodpZaInv.Location = New Point(245, 647)
        BTextEditOsobaZodpZaInv.Name = "BTextEditOsobaZodpZaInv"
        BTextEditOsobaZodpZaInv.NoUpAndDown = True
        BTextEditOsobaZodpZaInv.ReadOnlyKeepNormalColors = True
        BTextEditOsobaZodpZaInv.Size = New Size(72, 20)
        BTextEditOsobaZodpZaInv.StyleController = BLayoutControl1
        BTextEditOsobaZodpZaInv.TabIndex = 15
        ' 
        ' BTextEditHmotneZodpOsoba
        ' 
        BTextEditHmotneZodpOsoba.EnterIndex = 0
        BTextEditHmotneZodpOsoba.EnterStop = False
        BTextEditHmotneZodpOsoba.HodnotaAutomatickyPamatat = False
        BTextEditHmotneZodpOsoba.Location = New Point(245, 623)
        BTextEditHmotneZodpOsoba.Name = "BTextEditHmotneZodpOsoba"
        BTextEditHmotneZodpOsoba.NoUpAndDown = True
        BTextEditHmotneZodpOsoba.ReadOnlyKeepNormalColors = True
        BTextEditHmotneZodpOsoba.Size = New Size(72, 20)
        BTextEditHmotneZodpOsoba.StyleController = BLayoutControl1
        BTextEditHmotneZodpOsoba.TabIndex = 14
        ' 
        ' BDateEditKoniecInventury
        ' 
        BDateEditKoniecInventury.EditValue = Nothing
        BDateEditKoniecInventury.EnterIndex = 0
        BDateEditKoniecInventury.EnterStop = False
        BDateEditKoniecInventury.HodnotaAutomatickyPamatat = False
        BDateEditKoniecInventury.Location = New Point(155, 589)
        BDateEditKoniecInventury.Name = "BDateEditKoniecInventury"
        BDateEditKoniecInventury.NoUpAndDown = True
        BDateEditKoniecInventury.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BDateEditKoniecInventury.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BDateEditKoniecInventury.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        BDateEditKoniecInventury.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
        BDateEditKoniecInventury.Size = New Size(162, 20)
        BDateEditKoniecInventury.StyleController = BLayoutControl1
        BDateEditKoniecInventury.TabIndex = 13
        ' 
        ' BDateEditZaciatokInventury
        ' 
        BDateEditZaciatokInventury.EditValue = Nothing
        BDateEditZaciatokInventury.EnterIndex = 0
        BDateEditZaciatokInventury.EnterStop = False
        BDateEditZaciatokInventury.HodnotaAutomatickyPamatat = False
        BDateEditZaciatokInventury.Location = New Point(155, 565)
        BDateEditZaciatokInventury.Name = "BDateEditZaciatokInventury"
        BDateEditZaciatokInventury.NoUpAndDown = True
        BDateEditZaciatokInventury.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BDateEditZaciatokInventury.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BDateEditZaciatokInventury.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        BDateEditZaciatokInventury.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
        BDateEditZaciatokInventury.Size = New Size(162, 20)
        BDateEditZaciatokInventury.StyleController = BLayoutControl1
        BDateEditZaciatokInventury.TabIndex = 12
        ' 
        ' BCalcEditRozdiel
        ' 
        BCalcEditRozdiel.EnterIndex = 0
        BCalcEditRozdiel.EnterStop = False
        BCalcEditRozdiel.HodnotaAutomatickyPamatat = False
        BCalcEditRozdiel.Location = New Point(155, 531)
        BCalcEditRozdiel.Name = "BCalcEditRozdiel"
        BCalcEditRozdiel.NemenitDisabledColor = False
        BCalcEditRozdiel.NezobrazovatKalkulacku = True
        BCalcEditRozdiel.NezobrazovatNulu = False
        BCalcEditRozdiel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BCalcEditRozdiel.Size = New Size(163, 20)
        BCalcEditRozdiel.StyleController = BLayoutControl1
        BCalcEditRozdiel.TabIndex = 11
        BCalcEditRozdiel.ZobrazovatNulyZaDesCiarkou = False
        ' 
        ' BCalcEditUcotvnyStav
        ' 
        BCalcEditUcotvnyStav.EnterIndex = 0
        BCalcEditUcotvnyStav.EnterStop = False
        BCalcEditUcotvnyStav.HodnotaAutomatickyPamatat = False
        BCalcEditUcotvnyStav.Location = New Point(155, 507)
        BCalcEditUcotvnyStav.Name = "BCalcEditUcotvnyStav"
        BCalcEditUcotvnyStav.NemenitDisabledColor = False
        BCalcEditUcotvnyStav.NezobrazovatKalkulacku = True
        BCalcEditUcotvnyStav.NezobrazovatNulu = False
        BCalcEditUcotvnyStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BCalcEditUcotvnyStav.Size = New Size(163, 20)
        BCalcEditUcotvnyStav.StyleController = BLayoutControl1
        BCalcEditUcotvnyStav.TabIndex = 10
        BCalcEditUcotvnyStav.ZobrazovatNulyZaDesCiarkou = False
        ' 
        ' BCalcEditFyzickyStav
        ' 
        BCalcEditFyzickyStav.EnterIndex = 0
        BCalcEditFyzickyStav.EnterStop = False
        BCalcEditFyzickyStav.HodnotaAutomatickyPamatat = False
        BCalcEditFyzickyStav.Location = New Point(155, 483)
        BCalcEditFyzickyStav.Name = "BCalcEditFyzickyStav"
        BCalcEditFyzickyStav.NemenitDisabledColor = False
        BCalcEditFyzickyStav.NezobrazovatKalkulacku = True
        BCalcEditFyzickyStav.NezobrazovatNulu = False
        BCalcEditFyzickyStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BCalcEditFyzickyStav.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        BCalcEditFyzickyStav.Size = New Size(163, 20)
        BCalcEditFyzickyStav.StyleController = BLayoutControl1
        BCalcEditFyzickyStav.TabIndex = 9
        BCalcEditFyzickyStav.ZobrazovatNulyZaDesCiarkou = False
        ' 
        ' RepositoryItemCalcEdit1
        ' 
        RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        ' 
        ' BEditUcetPokladne
        ' 
        BEditUcetPokladne.EnterIndex = 0
        BEditUcetPokladne.EnterStop = False
        BEditUcetPokladne.HodnotaAutomatickyPamatat = False
        BEditUcetPokladne.Location = New Point(365, 46)
        BEditUcetPokladne.Name = "BEditUcetPokladne"
        BEditUcetPokladne.NoUpAndDown = True
        BEditUcetPokladne.ReadOnlyKeepNormalColors = True
        BEditUcetPokladne.Size = New Size(53, 20)
        BEditUcetPokladne.StyleController = BLayoutControl1
        BEditUcetPokladne.TabIndex = 6
        ' 
        ' BEditNazovPokladne
        ' 
        BEditNazovPokladne.DajLenPrezeranie = False
        BEditNazovPokladne.EditValueObject = Nothing
        BEditNazovPokladne.EnterIndex = 0
        BEditNazovPokladne.EnterStop = False
        BEditNazovPokladne.HodnotaAutomatickyPamatat = False
        BEditNazovPokladne.Location = New Point(155, 46)
        BEditNazovPokladne.Name = "BEditNazovPokladne"
        BEditNazovPokladne.NoCriteriaAutoHodnota = False
        BEditNazovPokladne.NoUpAndDown = True
        BEditNazovPokladne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BEditNazovPokladne.Size = New Size(53, 20)
        BEditNazovPokladne.StyleController = BLayoutControl1
        BEditNazovPokladne.TabIndex = 5
        BEditNazovPokladne.VypniTriBodkyTlacitka = False
        ' 
        ' BDateEditDatumInventarizacie
        ' 
        BDateEditDatumInventarizacie.EditValue = Nothing
        BDateEditDatumInventarizacie.EnterIndex = 0
        BDateEditDatumInventarizacie.EnterStop = False
        BDateEditDatumInventarizacie.HodnotaAutomatickyPamatat = False
        BDateEditDatumInventarizacie.Location = New Point(155, 12)
        BDateEditDatumInventarizacie.Name = "BDateEditDatumInventarizacie"
        BDateEditDatumInventarizacie.NoUpAndDown = True
        BDateEditDatumInventarizacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BDateEditDatumInventarizacie.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BDateEditDatumInventarizacie.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        BDateEditDatumInventarizacie.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
        BDateEditDatumInventarizacie.Size = New Size(162, 20)
        BDateEditDatumInventarizacie.StyleController = BLayoutControl1
        BDateEditDatumInventarizacie.TabIndex = 4
        ' 
        ' Root
        ' 
        Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Root.GroupBordersVisible = False
        Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutDatumInventarizacie, EmptySpaceItem2, BLayoutNazovPokladne, BLayoutUcetPokladne, BLayoutControlItem1, EmptySpaceItem1, BLayoutFyzickyStav, BLayoutUcotvnyStav, BLayoutRozdiel, EmptySpaceItem3, BLayoutDatumZacatiaInventury, BLayoutDatumKoncaInventury, EmptySpaceItem4, BLayoutHmotneZodpovednaOsoba, BLayoutOsobaZodpovednaZaInv, EmptySpaceItem5, BLayoutSchvalil, BLayoutDna, EmptySpaceItem6, BLayoutControlItem9, EmptySpaceItem10, EmptySpaceItem11, EmptySpaceItem13, EmptySpaceItem9, EmptySpaceItem8, EmptySpaceItem14, EmptySpaceItem15, EmptySpaceItem17, BLayoutMena})
        Root.Name = "Root"
        Root.Size = New Size(640, 749)
        Root.TextVisible = False
        ' 
        ' BLayoutDatumInventarizacie
        ' 
        BLayoutDatumInventarizacie.Control = BDateEditDatumInventarizacie
        BLayoutDatumInventarizacie.Location = New Point(0, 0)
        BLayoutDatumInventarizacie.Name = "BLayoutDatumInventarizacie"
        BLayoutDatumInventarizacie.Size = New Size(309, 24)
        BLayoutDatumInventarizacie.Text = "Inventarizácia pokladne k"
        BLayoutDatumInventarizacie.TextSize = New Size(131, 13)
        ' 
        ' EmptySpaceItem2
        ' 
        EmptySpaceItem2.AllowHotTrack = False
        EmptySpaceItem2.Location = New Point(309, 0)
        EmptySpaceItem2.Name = "EmptySpaceItem2"
        EmptySpaceItem2.Size = New Size(311, 24)
        EmptySpaceItem2.TextSize = New Size(0, 0)
        ' 
        ' BLayoutNazovPokladne
        ' 
        BLayoutNazovPokladne.Control = BEditNazovPokladne
        BLayoutNazovPokladne.Location = New Point(0, 34)
        BLayoutNazovPokladne.Name = "BLayoutNazovPokladne"
        BLayoutNazovPokladne.Size = New Size(200, 24)
        BLayoutNazovPokladne.Text = "Názov pokladne"
        BLayoutNazovPokladne.TextSize = New Size(131, 13)
        ' 
        ' BLayoutUcetPokladne
        ' 
        BLayoutUcetPokladne.Control = BEditUcetPokladne
        BLayoutUcetPokladne.Location = New Point(210, 34)
        BLayoutUcetPokladne.Name = "BLayoutUcetPokladne"
        BLayoutUcetPokladne.Size = New Size(200, 24)
        BLayoutUcetPokladne.Text = "Účet pokladne"
        BLayoutUcetPokladne.TextSize = New Size(131, 13)
        BLayoutUcetPokladne.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        ' 
        ' EmptySpaceItem1
        ' 
        EmptySpaceItem1.AllowHotTrack = False
        EmptySpaceItem1.Location = New Point(0, 461)
        EmptySpaceItem1.MaxSize = New Size(0, 10)
        EmptySpaceItem1.MinSize = New Size(10, 10)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New Size(620, 10)
        EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem1.TextSize = New Size(0, 0)
        ' 
        ' BLayoutFyzickyStav
        ' 
        BLayoutFyzickyStav.Control = BCalcEditFyzickyStav
        BLayoutFyzickyStav.Location = New Point(0, 471)
        BLayoutFyzickyStav.Name = "BLayoutFyzickyStav"
        BLayoutFyzickyStav.Size = New Size(310, 24)
        BLayoutFyzickyStav.Text = "Fyzický stav"
        BLayoutFyzickyStav.TextSize = New Size(131, 13)
        ' 
        ' BLayoutUcotvnyStav
        ' 
        BLayoutUcotvnyStav.Control = BCalcEditUcotvnyStav
        BLayoutUcotvnyStav.Location = New Point(0, 495)
        BLayoutUcotvnyStav.Name = "BLayoutUcotvnyStav"
        BLayoutUcotvnyStav.Size = New Size(310, 24)
        BLayoutUcotvnyStav.Text = "Stav v účtovníctve"
        BLayoutUcotvnyStav.TextSize = New Size(131, 13)
        ' 
        ' BLayoutRozdiel
        ' 
        BLayoutRozdiel.Control = BCalcEditRozdiel
        BLayoutRozdiel.Location = New Point(0, 519)
        BLayoutRozdiel.Name = "BLayoutRozdiel"
        BLayoutRozdiel.Size = New Size(310, 24)
        BLayoutRozdiel.Text = "Rozdiel"
        BLayoutRozdiel.TextSize = New Size(131, 13)
        ' 
        ' EmptySpaceItem3
        ' 
        EmptySpaceItem3.AllowHotTrack = False
        EmptySpaceItem3.Location = New Point(0, 543)
        EmptySpaceItem3.MaxSize = New Size(0, 10)
        EmptySpaceItem3.MinSize = New Size(10, 10)
        EmptySpaceItem3.Name = "EmptySpaceItem3"
        EmptySpaceItem3.Size = New Size(620, 10)
        EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem3.TextSize = New Size(0, 0)
        ' 
        ' BLayoutDatumZacatiaInventury
        ' 
        BLayoutDatumZacatiaInventury.Control = BDateEditZaciatokInventury
        BLayoutDatumZacatiaInventury.Location = New Point(0, 553)
        BLayoutDatumZacatiaInventury.Name = "BLayoutDatumZacatiaInventury"
        BLayoutDatumZacatiaInventury.Size = New Size(309, 24)
        BLayoutDatumZacatiaInventury.Text = "Dátum začatia inventúry"
        BLayoutDatumZacatiaInventury.TextSize = New Size(131, 13)
        ' 
        ' BLayoutDatumKoncaInventury
        ' 
        BLayoutDatumKoncaInventury.Control = BDateEditKoniecInventury
        BLayoutDatumKoncaInventury.Location = New Point(0, 577)
        BLayoutDatumKoncaInventury.Name = "BLayoutDatumKoncaInventury"
        BLayoutDatumKoncaInventury.Size = New Size(309, 24)
        BLayoutDatumKoncaInventury.Text = "Dátum ukončenia inventúry"
        BLayoutDatumKoncaInventury.TextSize = New Size(131, 13)
        ' 
        ' EmptySpaceItem4
        ' 
        EmptySpaceItem4.AllowHotTrack = False
        EmptySpaceItem4.Location = New Point(0, 601)
        EmptySpaceItem4.MaxSize = New Size(0, 10)
        EmptySpaceItem4.MinSize = New Size(10, 10)
        EmptySpaceItem4.Name = "EmptySpaceItem4"
        EmptySpaceItem4.Size = New Size(620, 10)
        EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem4.TextSize = New Size(0, 0)
        ' 
        ' BLayoutHmotneZodpovednaOsoba
        ' 
        BLayoutHmotneZodpovednaOsoba.Control = BTextEditHmotneZodpOsoba
        BLayoutHmotneZodpovednaOsoba.Location = New Point(0, 611)
        BLayoutHmotneZodpovednaOsoba.Name = "BLayoutHmotneZodpovednaOsoba"
        BLayoutHmotneZodpovednaOsoba.Size = New Size(309, 24)
        BLayoutHmotneZodpovednaOsoba.Text = "Hmotne zodpovedná osoba"
        BLayoutHmotneZodpovednaOsoba.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        BLayoutHmotneZodpovednaOsoba.TextSize = New Size(228, 13)
        BLayoutHmotneZodpovednaOsoba.TextToControlDistance = 5
        ' 
        ' BLayoutOsobaZodpovednaZaInv
        ' 
        BLayoutOsobaZodpovednaZaInv.Control = BTextEditOsobaZodpZaInv
        BLayoutOsobaZodpovednaZaInv.Location = New Point(0, 635)
        BLayoutOsobaZodpovednaZaInv.Name = "BLayoutOsobaZodpovednaZaInv"
        BLayoutOsobaZodpovednaZaInv.Size = New Size(309, 24)
        BLayoutOsobaZodpovednaZaInv.Text = "Osoba zodpovedná za vykonanie inventarizácie"
        BLayoutOsobaZodpovednaZaInv.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        BLayoutOsobaZodpovednaZaInv.TextSize = New Size(228, 13)
        BLayoutOsobaZodpovednaZaInv.TextToControlDistance = 5
        ' 
        ' EmptySpaceItem5
        ' 
        EmptySpaceItem5.AllowHotTrack = False
        EmptySpaceItem5.Location = New Point(0, 659)
        EmptySpaceItem5.MaxSize = New Size(0, 10)
        EmptySpaceItem5.MinSize = New Size(10, 10)
        EmptySpaceItem5.Name = "EmptySpaceItem5"
        EmptySpaceItem5.Size = New Size(620, 10)
        EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem5.TextSize = New Size(0, 0)
        ' 
        ' BLayoutSchvalil
        ' 
        BLayoutSchvalil.Control = BTextEditSchvalil
        BLayoutSchvalil.Location = New Point(0, 669)
        BLayoutSchvalil.Name = "BLayoutSchvalil"
        BLayoutSchvalil.Size = New Size(220, 24)
        BLayoutSchvalil.Text = "Schválil"
        BLayoutSchvalil.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        BLayoutSchvalil.TextSize = New Size(35, 13)
        BLayoutSchvalil.TextToControlDistance = 5
        ' 
        ' BLayoutDna
        ' 
        BLayoutDna.Control = BDateEditSchvaleneDen
        BLayoutDna.Location = New Point(389, 669)
        BLayoutDna.Name = "BLayoutDna"
        BLayoutDna.Size = New Size(231, 24)
        BLayoutDna.Text = "Dňa"
        BLayoutDna.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        BLayoutDna.TextSize = New Size(19, 13)
        BLayoutDna.TextToControlDistance = 5
        ' 
        ' EmptySpaceItem6
        ' 
        EmptySpaceItem6.AllowHotTrack = False
        EmptySpaceItem6.Location = New Point(0, 693)
        EmptySpaceItem6.MaxSize = New Size(0, 10)
        EmptySpaceItem6.MinSize = New Size(10, 10)
        EmptySpaceItem6.Name = "EmptySpaceItem6"
        EmptySpaceItem6.Size = New Size(620, 10)
        EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem6.TextSize = New Size(0, 0)
        ' 
        ' BLayoutControlItem9
        ' 
        BLayoutControlItem9.Control = BSimpleButtonTlac
        BLayoutControlItem9.Location = New Point(310, 703)
        BLayoutControlItem9.Name = "BLayoutControlItem9"
        BLayoutControlItem9.Size = New Size(310, 26)
        BLayoutControlItem9.TextSize = New Size(0, 0)
        BLayoutControlItem9.TextVisible = False
        ' 
        ' EmptySpaceItem10
        ' 
        EmptySpaceItem10.AllowHotTrack = False
        EmptySpaceItem10.Location = New Point(200, 34)
        EmptySpaceItem10.MaxSize = New Size(10, 0)
        EmptySpaceItem10.MinSize = New Size(10, 10)
        EmptySpaceItem10.Name = "EmptySpaceItem10"
        EmptySpaceItem10.Size = New Size(10, 24)
        EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem10.TextSize = New Size(0, 0)
        ' 
        ' EmptySpaceItem11
        ' 
        EmptySpaceItem11.AllowHotTrack = False
        EmptySpaceItem11.Location = New Point(410, 34)
        EmptySpaceItem11.MaxSize = New Size(10, 0)
        EmptySpaceItem11.MinSize = New Size(10, 10)
        EmptySpaceItem11.Name = "EmptySpaceItem11"
        EmptySpaceItem11.Size = New Size(10, 24)
        EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem11.TextSize = New Size(0, 0)
        ' 
        ' EmptySpaceItem13
        ' 
        EmptySpaceItem13.AllowHotTrack = False
        EmptySpaceItem13.Location = New Point(0, 24)
        EmptySpaceItem13.MaxSize = New Size(0, 10)
        EmptySpaceItem13.MinSize = New Size(10, 10)
        EmptySpaceItem13.Name = "EmptySpaceItem13"
        EmptySpaceItem13.Size = New Size(620, 10)
        EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem13.TextSize = New Size(0, 0)
        ' 
        ' EmptySpaceItem9
        ' 
        EmptySpaceItem9.AllowHotTrack = False
        EmptySpaceItem9.Location = New Point(0, 703)
        EmptySpaceItem9.Name = "EmptySpaceItem9"
        EmptySpaceItem9.Size = New Size(310, 26)
        EmptySpaceItem9.TextSize = New Size(0, 0)
        ' 
        ' EmptySpaceItem8
        ' 
        EmptySpaceItem8.AllowHotTrack = False
        EmptySpaceItem8.Location = New Point(220, 669)
        EmptySpaceItem8.Name = "EmptySpaceItem8"
        EmptySpaceItem8.Size = New Size(169, 24)
        EmptySpaceItem8.TextSize = New Size(0, 0)
        ' 
        ' EmptySpaceItem14
        ' 
        EmptySpaceItem14.AllowHotTrack = False
        EmptySpaceItem14.Location = New Point(309, 553)
        EmptySpaceItem14.Name = "EmptySpaceItem14"
        EmptySpaceItem14.Size = New Size(311, 48)
        EmptySpaceItem14.TextSize = New Size(0, 0)
        ' 
        ' EmptySpaceItem15
        ' 
        EmptySpaceItem15.AllowHotTrack = False
        EmptySpaceItem15.Location = New Point(309, 611)
        EmptySpaceItem15.Name = "EmptySpaceItem15"
        EmptySpaceItem15.Size = New Size(311, 48)
        EmptySpaceItem15.TextSize = New Size(0, 0)
        ' 
        ' EmptySpaceItem17
        ' 
        EmptySpaceItem17.AllowHotTrack = False
        EmptySpaceItem17.Location = New Point(310, 471)
        EmptySpaceItem17.Name = "EmptySpaceItem17"
        EmptySpaceItem17.Size = New Size(310, 72)
        EmptySpaceItem17.TextSize = New Size(0, 0)
        ' 
        ' BLayoutMena
        ' 
        BLayoutMena.Control = BEditMena
        BLayoutMena.Location = New Point(420, 34)
        BLayoutMena.Name = "BLayoutMena"
        BLayoutMena.Size = New Size(200, 24)
        BLayoutMena.Text = "Mena"
        BLayoutMena.TextSize = New Size(131, 13)
        ' 
        ' UPanelGridInventarizaciaPoklade1
        ' 
        UPanelGridInventarizaciaPoklade1.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridInventarizaciaPoklade1.BarBackgroundColor = Color.Transparent
        UPanelGridInventarizaciaPoklade1.ChangeColumnsDict = Nothing
        UPanelGridInventarizaciaPoklade1.DataObjectType = Nothing
        UPanelGridInventarizaciaPoklade1.DataSource = Nothing
        UPanelGridInventarizaciaPoklade1.DataTypeCollection = Nothing
        UPanelGridInventarizaciaPoklade1.DC_Postfix = ""
        UPanelGridInventarizaciaPoklade1.ExportImport = False
        UPanelGridInventarizaciaPoklade1.filteringUIContext = Nothing
        UPanelGridInventarizaciaPoklade1.FormatColumnsDict = Nothing
        UPanelGridInventarizaciaPoklade1.GridID = Nothing
        UPanelGridInventarizaciaPoklade1.GridStatusBar = 0
        UPanelGridInventarizaciaPoklade1.IsLinqDatasource = False
        UPanelGridInventarizaciaPoklade1.jePrezeraciMod = False
        UPanelGridInventarizaciaPoklade1.KontrolovatChybneSumare = False
        UPanelGridInventarizaciaPoklade1.LinqIFSource = Nothing
        UPanelGridInventarizaciaPoklade1.Location = New Point(12, 70)
        UPanelGridInventarizaciaPoklade1.MaSumary = False
        UPanelGridInventarizaciaPoklade1.NahradnyTypPreTlacak = Nothing
        UPanelGridInventarizaciaPoklade1.Name = "UPanelGridInventarizaciaPoklade1"
        UPanelGridInventarizaciaPoklade1.NazovPracovnehoPrvku = Nothing
        UPanelGridInventarizaciaPoklade1.NechcemNacitavatPohlady = False
        UPanelGridInventarizaciaPoklade1.NechcemSpravuFiltrov = False
        UPanelGridInventarizaciaPoklade1.NedavatMesiacDoTextu = False
        UPanelGridInventarizaciaPoklade1.NotSaveRestore = False
        UPanelGridInventarizaciaPoklade1.oAplikaciaData = Nothing
        UPanelGridInventarizaciaPoklade1.oAplikaciaWin = Nothing
        UPanelGridInventarizaciaPoklade1.ObdobiePanelu = Nothing
        UPanelGridInventarizaciaPoklade1.Oid = ""
        UPanelGridInventarizaciaPoklade1.oStlpceHelper = Nothing
        UPanelGridInventarizaciaPoklade1.ParentPanel = Nothing
        UPanelGridInventarizaciaPoklade1.PivotForm = Nothing
        UPanelGridInventarizaciaPoklade1.PomObjectType = Nothing
        UPanelGridInventarizaciaPoklade1.PovolDragDropNaPaneli = False
        UPanelGridInventarizaciaPoklade1.PriamaTlac = False
        UPanelGridInventarizaciaPoklade1.QuickSearchEnabled = False
        UPanelGridInventarizaciaPoklade1.repositoryCalcEditPocetKusov = RepositoryItemCalcEdit1
        UPanelGridInventarizaciaPoklade1.RiadkovaEditacia = False
        UPanelGridInventarizaciaPoklade1.RokVisible = False
        UPanelGridInventarizaciaPoklade1.SchovavatTooBar = False
        UPanelGridInventarizaciaPoklade1.SchovavatZalozku = False
        UPanelGridInventarizaciaPoklade1.Size = New Size(616, 399)
        UPanelGridInventarizaciaPoklade1.SpravcaRozlozeni = Nothing
        UPanelGridInventarizaciaPoklade1.StlpcePostFix = Nothing
        UPanelGridInventarizaciaPoklade1.StlpcePostFixPivot = Nothing
        UPanelGridInventarizaciaPoklade1.TabIndex = 8
        UPanelGridInventarizaciaPoklade1.Uow = Nothing
        UPanelGridInventarizaciaPoklade1.UseQuickSearch = True
        UPanelGridInventarizaciaPoklade1.ZakazKopia = False
        UPanelGridInventarizaciaPoklade1.ZobrazitBarNadpis = True
        ' 
        ' BLayoutControlItem1
        ' 
        BLayoutControlItem1.Control = UPanelGridInventarizaciaPoklade1
        BLayoutControlItem1.Location = New Point(0, 58)
        BLayoutControlItem1.Name = "BLayoutControlItem1"
        BLayoutControlItem1.Size = New Size(620, 403)
        BLayoutControlItem1.TextSize = New Size(0, 0)
        BLayoutControlItem1.TextVisible = False
        ' 
        ' FormInventarizaciaPokladne
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(640, 749)
        Controls.Add(BLayoutControl1)
        Name = "FormInventarizaciaPokladne"
        Text = "Inventarizácia pokladne"
        CType(RepositoryItemCalcEdit3, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(BEditMena.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditSchvaleneDen.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditSchvaleneDen.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditSchvalil.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditOsobaZodpZaInv.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditHmotneZodpOsoba.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditKoniecInventury.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditKoniecInventury.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditZaciatokInventury.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditZaciatokInventury.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditRozdiel.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditUcotvnyStav.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditFyzickyStav.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemCalcEdit1, ComponentModel.ISupportInitialize).EndInit()
        CType(BEditUcetPokladne.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BEditNazovPokladne.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditDatumInventarizacie.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditDatumInventarizacie.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Root, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutDatumInventarizacie, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutNazovPokladne, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutUcetPokladne, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutFyzickyStav, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutUcotvnyStav, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutRozdiel, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutDatumZacatiaInventury, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutDatumKoncaInventury, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem4, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutHmotneZodpovednaOsoba, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutOsobaZodpovednaZaInv, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem5, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutSchvalil, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutDna, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem6, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem9, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem10, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem11, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem13, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem9, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem8, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem14, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem15, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem17, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutMena, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BEditUcetPokladne As Fw.Win.bTextEdit
    Friend WithEvents BEditNazovPokladne As Fw.Win.bLookUpEdit
    Friend WithEvents BDateEditDatumInventarizacie As Fw.Win.bDateEdit
    Friend WithEvents BLayoutDatumInventarizacie As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutNazovPokladne As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutUcetPokladne As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridInventarizaciaPoklade1 As uPanelGridInventarizaciaPoklade
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditRozdiel As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditUcotvnyStav As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditFyzickyStav As Fw.Win.bCalcEdit
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutFyzickyStav As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutUcotvnyStav As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutRozdiel As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonTlac As Fw.Win.bSimpleButton
    Friend WithEvents BDateEditSchvaleneDen As Fw.Win.bDateEdit
    Friend WithEvents BTextEditSchvalil As Fw.Win.bTextEdit
    Friend WithEvents BTextEditOsobaZodpZaInv As Fw.Win.bTextEdit
    Friend WithEvents BTextEditHmotneZodpOsoba As Fw.Win.bTextEdit
    Friend WithEvents BDateEditKoniecInventury As Fw.Win.bDateEdit
    Friend WithEvents BDateEditZaciatokInventury As Fw.Win.bDateEdit
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutDatumZacatiaInventury As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutDatumKoncaInventury As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutHmotneZodpovednaOsoba As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutOsobaZodpovednaZaInv As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutSchvalil As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutDna As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents RepositoryItemCalcEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem17 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BEditMena As Fw.Win.bButtonEdit
    Friend WithEvents BLayoutMena As Fw.Win.bLayoutControlItem
End Class
End Namespace
