Option Compare Text
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports System.ComponentModel
Imports DevExpress.XtraBars.Docking2010
Imports ObneDor.Fw.Base.MapaAzureBase
Imports ObneDor.Fw.Base.MapaBingBase
Imports ObneDor.Fw.Reporting
Imports ObneDor.EcoSun.Data.Aplikacia
Imports ObneDor.EcoSun.Data.DataSpolfunEcoSun

Public Class EditAdresa
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private colPSC As XPServerCollectionSourceSun
    Private colMesto As XPServerCollectionSourceSun
    Private ZakazEditZVolania As Boolean = False
    Private Obec As tObce
    ''' <summary>
    ''' Field initializers run after MyBase.New, so this holds the object the base constructor set
    ''' from EDP. Being ReadOnly, it does not follow later changes to EditObject.
    ''' </summary>
    Public ReadOnly EditObjectAdresa As tAdresa = EditObject
    Private noEditValueChanged As Boolean = False
    Private qObce As XPQuery(Of tObce)

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' In design mode the controls are not built and no data is read.
        If Not Systemove.IsDesignMode Then
            InitializeComponent()
            InitProperties()
        End If
    End Sub

#Region "Nastav - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - -"
    Private Sub AktualizujPSC(Obec As tObce)
        ' The pending binding edit is pushed to the address first, so overwriting the editor value
        ' does not lose it.
        BindingContext(EditCollection).EndCurrentEdit()
        ' A Nothing town clears the postal code.
        BGridLookUpEditComboBoxModePostoveSC.EditValue = Obec?.PSC
        NastavKrajOkres(Obec)
    End Sub
    Private Sub AktualizujObec(Obec As tObce)
        BindingContext(EditCollection).EndCurrentEdit()
        BGridLookUpEditComboBoxModeObec.EditValue = Obec?.NazovObce
        NastavKrajOkres(Obec)
    End Sub

    Private Sub NastavKrajOkres(Obec As tObce)
        ' A missing town, region or district sets the value to Nothing, so region and district are
        ' cleared.
        EditObjectAdresa.Kraj = Obec?.Kraj?.Kraj
        EditObjectAdresa.Okres = Obec?.Okres?.Okres
        EditObjectAdresa.NastavStatPodlaObce(Obec)
    End Sub

    Private Sub VytvoritZobrazitNovuObec()
        Dim Obec As New tObce(EditUnitOfWork)
        Obec.NazovObce = BGridLookUpEditComboBoxModeObec.EditValue.ToString
        Obec.PSC = BGridLookUpEditComboBoxModePostoveSC.EditValue.ToString
        Dim EDP As New EditDetailParametre With {
            .AplikaciaWin = AplikaciaWin,
            .EditMod = 1,
            .EditObject = Obec,
            .EditObjectType = GetType(tObce),
            .ParentObject = EditObjectAdresa
            }
        Dim EditO As New EditObce(EDP)
        EditO.ShowDialog()
        ' Both lists are reloaded so a town saved in the dialog can be found in them.
        colMesto.Reload()
        colPSC.Reload()
        ' BeginInvoke queues both updates on the UI thread to run after the current event handler
        ' returns, town first, then postal code.
        BeginInvoke(New DelAktualizujObec(AddressOf AktualizujObec), Obec)
        BeginInvoke(New DelAktualizujPSC(AddressOf AktualizujPSC), Obec)
    End Sub
#End Region


    Private Sub MapaZobrazitPriradit()
        Dim Mapa As New MapaAzure(AplikaciaWin, Nothing)
        Mapa.AdresaVybrat(EditObjectAdresa)
        ' Closing the map without a pin, or a pin without a PrechodovyBod, leaves the coordinate
        ' unchanged.
        If Mapa.VybranyPushPin Is Nothing Then
            Return
        End If
        Dim PB As MapaAzureBase.PrechodovyBod = TryCast(Mapa.VybranyPushPin.Information, MapaAzureBase.PrechodovyBod)
        If PB Is Nothing Then
            Return
        End If
        ' The coordinate is created in the address's own session.
        EditObjectAdresa.Suradnica = tTrasa.VratSuradnicu(PB.Poloha, EditObjectAdresa.Uow)
        ZmenGPS()
    End Sub

    Private Sub MapaVymazat()
        EditObjectAdresa.Suradnica = Nothing
        ZmenGPS()
    End Sub

    Private Sub BarSpoj()
        BarManager.ForceInitialize()
        ' Inserting at Count appends the map submenu to the end of the main bar. ForceInitialize
        ' runs first so the bar is loaded before links are added.
        BarHlavny.ItemLinks.Insert(BarHlavny.ItemLinks.Count, BarSubItemMapa)
        BarSubItemFnc.Visibility = BarItemVisibility.Always
    End Sub

    Private Sub ZmenGPS()
        ' Buttons(1) is the clear button, the same index that ButtonClick maps to MapaVymazat. The
        ' menu item and the button are enabled only while a coordinate exists.
        BButtonEditGPS.EditValue = EditObjectAdresa.GPS
        BarButtonItemMapaVymazat.Enabled = EditObjectAdresa.Suradnica IsNot Nothing
        BButtonEditGPS.Properties.Buttons(1).Enabled = EditObjectAdresa.Suradnica IsNot Nothing
    End Sub

    Private Sub InitProperties()
        qObce = New XPQuery(Of tObce)(EditUnitOfWork)
        If EDP.FormParam IsNot Nothing Then
            ' Only this application type with PomParam "ZAKAZ" opens the form with every control
            ' read-only.
            If EDP.FormParam.AplikaciaTyp = 11 Then
                If EDP.FormParam.PomParam = "ZAKAZ" Then
                    ZakazEditZVolania = True
                    BLayoutControl1.ZmenReadOnlyAllControls(DevExpress.Utils.DefaultBoolean.[True])
                End If
            End If
        End If
        BarSpoj()
        If EditMod = 0 Then
            If ParentObject IsNot Nothing Then
                ' XPO objects cannot reference objects of another session, so the parent is
                ' reloaded by Oid into the edit object's session.
                If Not (EditObject.Session Is ParentObject.Session) Then
                    ParentObject = CType(EditObject.Session, UnitOfWorkSun).GetObjectByOid(ParentObject)
                End If
                If TypeOf ParentObject Is tOrganizacia Then
                    EditObjectAdresa.Organizacia = ParentObject
                ElseIf TypeOf ParentObject Is tPrevadzka Then
                    EditObjectAdresa.Prevadzka = CType(ParentObject, tPrevadzka)
                    EditObjectAdresa.Organizacia = CType(ParentObject, tPrevadzka).Organizacia
                ElseIf TypeOf ParentObject Is tOsoba Then
                    EditObjectAdresa.Osoba = CType(ParentObject, tOsoba)
                    EditObjectAdresa.Prevadzka = CType(ParentObject, tOsoba).Prevadzka
                    EditObjectAdresa.Organizacia = CType(ParentObject, tOsoba).Organizacia
                ElseIf TypeOf ParentObject Is tBankovyUstav Then
                    ' For a bank parent the edited object must be a tInaAdresa, or this cast
                    ' throws.
                    CType(EditObjectAdresa, tInaAdresa).Banka = EditUnitOfWork.FindObject(Of tBankovyUstav)(CriteriaOperator.Parse("Oid=?", CType(ParentObject, tBankovyUstav).Oid))
                End If
            End If
        End If
        ' The picker for reusing an address is shown only when Melvavel is on, and it takes focus only
        ' for a new address.
        If AplikaciaData.SpolocneAppData.Melvavel Then
            If EditMod = 0 Then
                BGridLookUpEditXnoPouzAdresy.TabStop = True
                BGridLookUpEditXnoPouzAdresy.Focus()
            Else
                BGridLookUpEditXnoPouzAdresy.TabStop = False
            End If
            BGridLookUpEditXnoPouzAdresy.VypniEditTlacitka = True
            LayoutControlItemIneAdresy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LayoutControlItemIneAdresy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        BindXpoTextEdit(BTextEditUlica, NameOf(EditObjectAdresa.Ulica))
        BindXpoTextEdit(BTextEdiPopisneCis, NameOf(EditObjectAdresa.Supisne))
        BindXpoTextEdit(BTextEditOrientCis, NameOf(EditObjectAdresa.Orientacne))

        VytvorKolekciuPSC()
        BGridLookUpEditComboBoxModePostoveSC.VypniTriBodkyTlacitka = True
        BGridLookUpEditComboBoxModePostoveSC.Properties.DataSource = colPSC
        BGridLookUpEditComboBoxModePostoveSC.Properties.ValueMember = NameOf(EditObjectAdresa.PSC)
        BGridLookUpEditComboBoxModePostoveSC.Properties.DisplayMember = NameOf(EditObjectAdresa.PSC)
        ' OnPropertyChanged writes each change to the address at once, so the handlers that fill
        ' town and postal code from each other see current values.
        BGridLookUpEditComboBoxModePostoveSC.DataBindings.Add("EditValue", EditCollection, NameOf(EditObjectAdresa.PSC), True, DataSourceUpdateMode.OnPropertyChanged)

        BGridLookUpEditComboBoxModeObec.Properties.DataSource = colMesto
        BGridLookUpEditComboBoxModeObec.Properties.ImmediatePopup = False
        BGridLookUpEditComboBoxModeObec.Properties.ValueMember = NameOf(tObce.NazovObce)
        BGridLookUpEditComboBoxModeObec.Properties.DisplayMember = NameOf(tObce.NazovObce)
        BGridLookUpEditComboBoxModeObec.DataBindings.Add("EditValue", EditCollection, NameOf(EditObjectAdresa.Mesto), True, DataSourceUpdateMode.OnPropertyChanged)

        BindXpoTextEdit(BTextEditPopis, NameOf(EditObjectAdresa.Popis))
        BindXpoLookup(BLookUpStat, NameOf(EditObjectAdresa.Stat), New XPCollectionSun(EditUnitOfWork, GetType(tStat)), NameOf(EditObjectAdresa.Stat) + "!", NameOf(EditObjectAdresa.Stat))
        If EditMod = 0 Then     'Nový
            ' If no country has this name, FindObject returns Nothing and Stat stays empty.
            CType(EditObject, tAdresa).Stat = EditUnitOfWork.FindObject(GetType(tStat), CriteriaOperator.Parse("Stat = ?", "Slovensko"))
        End If
        ZmenGPS()
    End Sub

    Private Sub VytvorKolekciuPSC()
        ' The postal code list holds only towns whose PSCExistuje is True, sorted by code.
        colPSC = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tObce), CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tObce.PSCExistuje)), True), False)
        colPSC.DisplayableProperties = String.Format("{0};{1}", NameOf(tObce.PSC), NameOf(tObce.NazovObce))
        colPSC.DisplayablePropertiesSun = colPSC.DisplayableProperties
        colPSC.DefaultSorting = NameOf(tObce.PSC)

        colMesto = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tObce))
        colMesto.DisplayableProperties = String.Format("{0};{1}", NameOf(tObce.NazovObce), NameOf(tObce.PSC))
        colMesto.DisplayablePropertiesSun = colPSC.DisplayableProperties
        colMesto.DefaultSorting = NameOf(tObce.NazovObce)
    End Sub

#Region "Komponenty sa menia a prednastavuju - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - -"

    Private Sub BGridLookUpEditXnoPouzOrg_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoPouzAdresy.EditValueChanged
        ' This copies street, town, code, district, region and note from the chosen address. House
        ' numbers and the coordinate are not copied.
        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoPouzAdresy.EditValue) Then
            If TypeOf BGridLookUpEditXnoPouzAdresy.EditValue Is tAdresa Then
                Dim Adr As tAdresa = CType(BGridLookUpEditXnoPouzAdresy.EditValue, tAdresa)
                If Adr IsNot Nothing Then
                    Dim A As tAdresa = CType(EditObject, tAdresa)
                    A.Ulica = Adr.Ulica
                    A.Mesto = Adr.Mesto
                    A.PSC = Adr.PSC
                    A.Okres = Adr.Okres
                    A.Kraj = Adr.Kraj
                    A.Popis = Adr.Popis
                    If Adr.Stat IsNot Nothing Then
                        ' The country is looked up by Oid in the edit unit of work so the
                        ' reference belongs to that session.
                        A.Stat = EditUnitOfWork.FindObject(GetType(tStat), CriteriaOperator.Parse("Oid = ? ", Adr.Stat.Oid))
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub BGridLookUpEditXnoPouzOrg_GotFocus(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoPouzAdresy.GotFocus
        ' The address list is built on first focus only. Clearing the bindings leaves the picker
        ' unbound, so a choice acts only through EditValueChanged.
        If BGridLookUpEditXnoPouzAdresy.Properties.DataSource Is Nothing Then
            Dim colAdresy As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tAdresa))
            BindSearchLookUpEdit(BGridLookUpEditXnoPouzAdresy, "CelaAdresa", colAdresy, Nothing, {NameOf(tAdresa.Ulica), NameOf(tAdresa.PSC), NameOf(tAdresa.Mesto), NameOf(tAdresa.Stat)}, 0)
            BGridLookUpEditXnoPouzAdresy.DataBindings.Clear()
        End If
    End Sub

    Private Sub ZmenCOntrol(sender As Object, kamSmer As Boolean, e As System.Windows.Forms.KeyEventArgs)
        ' Handled stops the editor's own arrow handling. Up moves focus back and any other key
        ' moves it forward.
        e.Handled = True
        If e.KeyCode = Keys.Up Then
            BLayoutControl1.FocusHelper.ProcessDialogKey(Keys.Tab + Keys.Shift)
        Else
            BLayoutControl1.FocusHelper.ProcessDialogKey(Keys.Tab)
        End If
    End Sub

    Private Sub BTextEditCisloTovaru_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles BTextEditUlica.KeyDown
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            ZmenCOntrol(sender, False, e)
        End If
    End Sub

#End Region

    Private Sub SaveHlavnaAdresa(parentOrganizacia As Object)
        ' Late-bound: the argument must expose PostovaAdresa, Save and a Session of type
        ' UnitOfWorkSun.
        parentOrganizacia.PostovaAdresa = EditObject
        parentOrganizacia.Save()
        CType(parentOrganizacia.Session, UnitOfWorkSun).CommitChanges()
    End Sub

    Private Sub frmEditAdresa_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadInitControls()
    End Sub

    Public Sub LoadInitControls()
        If Nepokracuj Then
            Me.Close()
        End If
        BTextEditUlica.Select()
    End Sub

    Private Sub BarButtonItemMapaSpojit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemMapaSpojit.ItemClick
        MapaZobrazitPriradit()
    End Sub

    Private Sub BarButtonItemMapaVymazat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemMapaVymazat.ItemClick
        MapaVymazat()
    End Sub

    Private Sub BButtonEditGPS_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditGPS.ButtonClick
        Select Case e.Button.Index
            Case 0
                MapaZobrazitPriradit()
            Case 1
                MapaVymazat()
        End Select
    End Sub

    Private Sub BGridLookUpEditComboBoxModeObec_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditComboBoxModeObec.EditValueChanged
        If DataSpolFun.MaHodnotu(BGridLookUpEditComboBoxModeObec.EditValue) Then
            ' The town is taken from the focused popup row and used only if its name equals the
            ' typed value, so free text never fills the postal code.
            Dim Obec = TryCast(TryCast(BGridLookUpEditComboBoxModeObec.Properties.View.GetRow(BGridLookUpEditComboBoxModeObec.Properties.View.FocusedRowHandle), XPObjectObneDor), tObce)
            ' String.Equals is ordinal and case-sensitive even under Option Compare Text, so the
            ' town name must match the edit value exactly, and the value must be a String.
            If Obec IsNot Nothing AndAlso Not String.IsNullOrEmpty(Obec.NazovObce) AndAlso Obec.NazovObce.Equals(BGridLookUpEditComboBoxModeObec.EditValue) Then
                BeginInvoke(New DelAktualizujPSC(AddressOf AktualizujPSC), Obec)
                ' VypnuteCombo is set True once a known town fills the code, and set back to False
                ' when the town is emptied.
                BGridLookUpEditComboBoxModePostoveSC.VypnuteCombo = True
            End If
        Else
            BGridLookUpEditComboBoxModePostoveSC.VypnuteCombo = False
        End If
    End Sub

    Private Sub BGridLookUpEditComboBoxModeObec_EditValueChangedVyberZGridu(sender As Object, Vynulovat As Boolean, VybranyXPObject As XPObjectObneDor) Handles BGridLookUpEditComboBoxModeObec.EditValueChangedVyberZGridu
        Dim Obec = CType(VybranyXPObject, tObce)
        If Obec IsNot Nothing Then
            BeginInvoke(New DelAktualizujObec(AddressOf AktualizujObec), Obec)
            BeginInvoke(New DelAktualizujPSC(AddressOf AktualizujPSC), Obec)
            BGridLookUpEditComboBoxModePostoveSC.VypnuteCombo = True
        End If
    End Sub

    Private Sub BGridLookUpEditComboBoxModeObec_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs) Handles BGridLookUpEditComboBoxModeObec.ProcessNewValue
        ' This runs for text not found in the list. Empty or unchanged values are skipped.
        If Not DataSpolFun.MaHodnotu(BGridLookUpEditComboBoxModeObec.EditValue) Then
            Return
        End If
        If BGridLookUpEditComboBoxModeObec.EditValue.Equals(BGridLookUpEditComboBoxModeObec.OldEditValue) Then
            Return
        End If
        ' The default button is No. No clears the postal code, and Yes opens the new-town dialog.
        If XtraMessageBox.Show(My.Resources.Zadané_mesto_nie_je_v_číselník, My.Resources.Otázka, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
            VytvoritZobrazitNovuObec()
        Else
            BindingContext(EditCollection).EndCurrentEdit()
            BGridLookUpEditComboBoxModePostoveSC.EditValue = Nothing
        End If
    End Sub

    Private Sub BGridLookUpEditComboBoxModePostoveSC_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditComboBoxModePostoveSC.EditValueChanged
        PriradMestoPodlaPSC()
    End Sub

    ''' <summary>
    ''' The town is filled both on change and on leaving the field.
    ''' </summary>
    Private Sub BGridLookUpEditComboBoxModePostoveSC_Validating(sender As Object, e As CancelEventArgs) Handles BGridLookUpEditComboBoxModePostoveSC.Validating
        PriradMestoPodlaPSC()
    End Sub

    Private Sub PriradMestoPodlaPSC()
        If DataSpolFun.MaHodnotu(BGridLookUpEditComboBoxModePostoveSC.EditValue) Then
            Dim Obec = TryCast(TryCast(BGridLookUpEditComboBoxModePostoveSC.Properties.View.GetRow(BGridLookUpEditComboBoxModePostoveSC.Properties.View.FocusedRowHandle), XPObjectObneDor), tObce)
            If Obec IsNot Nothing AndAlso Obec.PSC.Equals(BGridLookUpEditComboBoxModePostoveSC.EditValue) Then
                BeginInvoke(New DelAktualizujObec(AddressOf AktualizujObec), Obec)
            End If
        End If
    End Sub

    Private Sub BGridLookUpEditComboBoxModePostoveSC_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs) Handles BGridLookUpEditComboBoxModePostoveSC.ProcessNewValue

    End Sub

    Public Delegate Sub DelAktualizujObec(Obec As tObce)
    Public Delegate Sub DelAktualizujPSC(Obec As tObce)

    Private Sub EditAdresa_AfterSave() Handles Me.AfterSave
    End Sub

    Private Sub BGridLookUpEditComboBoxModeObec_Validating(sender As Object, e As CancelEventArgs) Handles BGridLookUpEditComboBoxModeObec.Validating
        If DataSpolFun.MaHodnotu(BGridLookUpEditComboBoxModeObec.EditValue) Then
            ' XPQuery runs this filter in the database, so the match follows database collation.
            ' No match gives Nothing; two towns with the same name make SingleOrDefault throw
            ' InvalidOperationException.
            Dim ObecObect = (From ob In qObce Where ob.NazovObce.Equals(BGridLookUpEditComboBoxModeObec.EditValue.ToString)).SingleOrDefault
            ' The name is compared again in .NET because the database match may be looser than
            ' this ordinal comparison.
            If ObecObect IsNot Nothing AndAlso ObecObect.NazovObce.Equals(BGridLookUpEditComboBoxModeObec.EditValue) Then
                BeginInvoke(New DelAktualizujPSC(AddressOf AktualizujPSC), ObecObect)
                BGridLookUpEditComboBoxModePostoveSC.VypnuteCombo = True
            End If
        Else
            BGridLookUpEditComboBoxModePostoveSC.VypnuteCombo = False
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAdrPodlaVyhl.ItemClick
        If DataSpolFun.MaHodnotu(BTextEditUlica.EditValue) Then
            ' Index 0 is the street, 1 the supisne number and 2 the orientacne number. The numbers
            ' are filled only when empty, so existing entries are kept.
            Dim Adresa() As String = DataSpolfunEcoSun.DajSparsovanuAdresu(BTextEditUlica.Text)
            EditObjectAdresa.Ulica = Adresa(0)
            BTextEditUlica.EditValue = Adresa(0)
            If BTextEdiPopisneCis.Text.IsEmpty Then
                BTextEdiPopisneCis.Text = Adresa(1)
                EditObjectAdresa.Supisne = Adresa(1)
            End If
            If BTextEditOrientCis.Text.IsEmpty Then
                BTextEditOrientCis.EditValue = Adresa(2)
                EditObjectAdresa.Orientacne = Adresa(2)
            End If
        End If
    End Sub

    Private Sub BarButtonItemPriraditGPS_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPriraditGPS.ItemClick
        AutomatickyPriradGPS()

    End Sub

    ''' <summary>
    ''' Await resumes on the UI thread, so ZmenGPS updates the controls after the coordinate is
    ''' assigned.
    ''' </summary>
    Private Async Sub AutomatickyPriradGPS()
        Await EditObjectAdresa.PriradGpsSuradniceAsync()
        ZmenGPS()
    End Sub


End Class
