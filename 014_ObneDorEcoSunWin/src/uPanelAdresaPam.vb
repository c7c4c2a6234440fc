' Edits one address object held in a property of the form's edited object. The street,
' house-number, postal-code, town, district and country editors are bound to a one-item collection
' that holds the current address. InitProperties must run first: it stores the form, unit of work
' and property name, builds the town, postal-code and district lookup lists and binds the editors,
' and the Adresa setter depends on that state. Picking a town fills the postal code and the
' reverse, and also copies region, district and country, with the updates queued through
' BeginInvoke. Typing into an empty panel creates a new address, and the external address list
' keeps the current address in step through its change events.
Option Compare Text
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System
Imports System.Linq
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

''' <summary>
''' DefaultBindingProperty makes Adresa the property that simple data binding attaches to when the
''' control is bound without naming a property.
''' </summary>
<System.ComponentModel.DefaultBindingProperty("Adresa")> _
Public Class uPanelAdresaPam
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private colPSC As XPCollectionSun
    Private colMesto As XPCollectionSun
    Private colOkres As XPCollectionSun
    ''' <summary>
    ''' Binding source for all field editors; each non-Nothing assignment to Adresa empties it and
    ''' adds that address, so it then holds just the current one.
    ''' </summary>
    Private ZoznamAdriesBind As XPCollectionSun(Of tAdresa)
    Private AplikaciaWin As AplikaciaWin
    ''' <summary>
    ''' Name of the property on EditForm.EditObject that stores the address; it is read in
    ''' InitProperties and written back by the Adresa setter.
    ''' </summary>
    Private Member As String
    ''' <summary>
    ''' Town query used by cmbMesto_Validating; it is created at the end of InitProperties, so it is
    ''' Nothing before that call.
    ''' </summary>
    Private qObce As XPQuery(Of tObce)

    Public Sub New()
        InitializeComponent()
    End Sub
    Private EditUnitOfWork As UnitOfWorkSun
    Private EditForm As _frmEditDetail

    Public Property ZobrazitSupisneOrientacne As Boolean = False

    ''' <summary>
    ''' The full address list passed to InitProperties; it feeds lkpAdresy, and its add and remove
    ''' events keep Adresa in step.
    ''' </summary>
    Private WithEvents ZoznamAdries As XPCollectionSun

    Private _Adresa As tAdresa
    Public Property Adresa As tAdresa
        Get
            Return _Adresa
        End Get
        Set(value As tAdresa)
            ' Assigning Nothing only clears the field, so the bound list and the edited object's
            ' property keep the previous address.
            _Adresa = value
            If Not Equals(_Adresa, Nothing) Then
                ZoznamAdriesBind.RemoveAll()
                ZoznamAdriesBind.Add(_Adresa)
                ' Writes the chosen address back to the edited object's property, so picking
                ' another address in lkpAdresy also changes the owner's reference.
                EditForm.EditObject.SetMemberValue(Member, _Adresa)
                EnableDisableOrganizaciaPostova()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Locks the panel when it edits an organisation's postal address and that address is the very
    ''' same instance as the billing one, compared by reference with Is and not by contents;
    ''' otherwise the panel is re-enabled.
    ''' </summary>
    Private Sub EnableDisableOrganizaciaPostova()
        If TypeOf EditForm.EditObject Is tOrganizacia Then
            Dim lOrganizacia As tOrganizacia = DirectCast(EditForm.EditObject, tOrganizacia)
            ' Option Compare Text makes this comparison of property names case-insensitive.
            If Member = NameOf(lOrganizacia.PostovaAdresa) Then
                If lOrganizacia.PostovaAdresa Is lOrganizacia.FakturacnaAdresa Then
                    NastavEnabled(False)
                Else
                    NastavEnabled(True)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the field editors and btnOprava are toggled; lkpAdresy and btnNovy stay usable, which
    ''' is how the user picks or creates a different postal address, as the tooltip says.
    ''' </summary>
    Private Sub NastavEnabled(ByVal enabled As Boolean)
        If enabled Then
            txtUlica.ToolTip = String.Empty
        Else
            txtUlica.ToolTip = "Poštová adresa je zhodná s fakturačnou adresou. Ak chcete zadať inú ako fakturačnú adresu, vyberte ju zo zoznamu alebo vytvorte novú adresu."
        End If
        txtUlica.ReadOnly = Not enabled
        txtCisloSupisne.ReadOnly = Not enabled
        txtCisloOrientacne.ReadOnly = Not enabled
        cmbMesto.ReadOnly = Not enabled
        cmbOkres.ReadOnly = Not enabled
        cmbPSC.ReadOnly = Not enabled
        lkpStat.ReadOnly = Not enabled
        btnOprava.Enabled = enabled

    End Sub
    ''' <summary>
    ''' Must be called before the panel is used, because the Adresa setter, the event handlers and
    ''' PridajAdresu rely on the form, unit of work, member name and collections set here.
    ''' </summary>
    Public Sub InitProperties(ByVal lEditForm As _frmEditDetail, Zoznam As XPCollectionSun, ByVal lMember As String)

        ' In the designer there is no edit form, so nothing is wired.
        If IsDesignMode Then
            Exit Sub
        End If

        EditForm = lEditForm

        EditUnitOfWork = EditForm.EditUnitOfWork

        AplikaciaWin = EditForm.AplikaciaWin

        Member = lMember
        Me.ZoznamAdries = Zoznam
        ' The binding list is created before Adresa is assigned below, because the setter fills
        ' it.
        ZoznamAdriesBind = New XPCollectionSun(Of tAdresa)(EditUnitOfWork, False)


        Me.Adresa = TryCast(EditForm.EditObject.GetMemberValue(Member), tAdresa)

        btnNovy.ToolTip = My.Resources.Nová_adresa_F5
        btnOprava.ToolTip = My.Resources.Formulár_adresy_F6

        SpolFun.BindXpoTextEdit(txtUlica, NameOf(tAdresa.Ulica), ZoznamAdriesBind, Me.Adresa, False)
        txtUlica.Properties.NullValuePrompt = My.Resources.Ulica

        SpolFun.BindXpoTextEdit(txtCisloSupisne, NameOf(tAdresa.Supisne), ZoznamAdriesBind, Me.Adresa, False)
        SpolFun.BindXpoTextEdit(txtCisloOrientacne, NameOf(tAdresa.Orientacne), ZoznamAdriesBind, Me.Adresa, False)

        ' The lookup lists must exist before the combos take them as DataSource.
        VytvorKolekciuPSC()

        SpolFun.BindXpoLookup(lkpAdresy, NameOf(tAdresa.CelaAdresa), Zoznam, Nothing, {NameOf(tAdresa.CelaAdresa)}, Me.Adresa, 0)
        lkpAdresy.ToolTip = My.Resources.Výber_adresy
        cmbPSC.VypniTriBodkyTlacitka = True
        Me.cmbPSC.Properties.DataSource = Me.colPSC
        Me.cmbPSC.Properties.ValueMember = NameOf(tObce.PSC)
        Me.cmbPSC.Properties.DisplayMember = NameOf(tObce.PSC)
        CType(Me.cmbPSC.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).NullValuePrompt = My.Resources.PSČ
        ' The data member is the text "PSC", resolved against the address in ZoznamAdriesBind;
        ' OnPropertyChanged pushes each change to the address at once instead of waiting for
        ' validation.
        Me.cmbPSC.DataBindings.Add("EditValue", Me.ZoznamAdriesBind, NameOf(tObce.PSC), True, DataSourceUpdateMode.OnPropertyChanged)


        Me.cmbMesto.Properties.DataSource = Me.colMesto
        Me.cmbMesto.Properties.ImmediatePopup = False
        Me.cmbMesto.Properties.ValueMember = NameOf(tObce.NazovObce)
        Me.cmbMesto.Properties.DisplayMember = NameOf(tObce.NazovObce)
        CType(Me.cmbMesto.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).NullValuePrompt = My.Resources.Mesto
        Me.cmbMesto.DataBindings.Add(NameOf(cmbMesto.EditValue), Me.ZoznamAdriesBind, NameOf(tAdresa.Mesto), True, DataSourceUpdateMode.OnPropertyChanged)

        Me.cmbOkres.Properties.DataSource = Me.colOkres
        Me.cmbOkres.Properties.ImmediatePopup = False
        Me.cmbOkres.Properties.ValueMember = NameOf(tOkres.Okres)
        Me.cmbOkres.Properties.DisplayMember = NameOf(tOkres.Okres)
        CType(Me.cmbOkres.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).NullValuePrompt = My.Resources.Okres
        ' As with the postal code, the text "Okres" is resolved as a property of the bound
        ' address.
        Me.cmbOkres.DataBindings.Add(NameOf(cmbOkres.EditValue), Me.ZoznamAdriesBind, NameOf(tObce.Okres), True, DataSourceUpdateMode.OnPropertyChanged)

        SpolFun.BindXpoLookupView(lkpStat, NameOf(tAdresa.Stat), DataSpolFun.GetView(Of tStat)(EditUnitOfWork, Nothing, Nothing), NameOf(tAdresa.Stat) + "!", {"Stat"}, ZoznamAdriesBind, 0, -1, "EditValueObject")
        CType(Me.lkpStat.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).NullValuePrompt = My.Resources.Štát
        qObce = New XPQuery(Of tObce)(EditUnitOfWork)
    End Sub

    ''' <summary>
    ''' Detaches every editor from its data and blanks it, so the controls stop writing into the
    ''' address; the bindings are only created in InitProperties.
    ''' </summary>
    Public Sub ZmazBindings()
        txtUlica.DataBindings.Clear()
        txtCisloSupisne.DataBindings.Clear()
        txtCisloOrientacne.DataBindings.Clear()
        cmbPSC.DataBindings.Clear()
        cmbMesto.DataBindings.Clear()
        cmbOkres.DataBindings.Clear()
        lkpStat.DataBindings.Clear()
        lkpAdresy.DataBindings.Clear()

        txtUlica.EditValue = Nothing
        txtCisloSupisne.EditValue = Nothing
        txtCisloOrientacne.EditValue = Nothing
        cmbPSC.EditValue = Nothing
        cmbMesto.EditValue = Nothing
        cmbOkres.EditValue = Nothing
        lkpStat.EditValue = Nothing
        lkpAdresy.EditValue = Nothing

    End Sub

    ''' <summary>
    ''' Builds the three lookup lists in the edit unit of work: postal codes only from towns whose
    ''' PSCExistuje is true, sorted by code; all towns sorted by name; all districts sorted by name.
    ''' </summary>
    Private Sub VytvorKolekciuPSC()
        colPSC = New XPCollectionSun(EditUnitOfWork, GetType(tObce), CriteriaOperator.Parse($"{NameOf(tObce.PSCExistuje)} = ?", True))
        colPSC.DisplayableProperties = $"{NameOf(tObce.PSC)};{NameOf(tObce.NazovObce)}"
        colPSC.DisplayablePropertiesSun = colPSC.DisplayableProperties
        colPSC.Sorting = New SortingCollection(New SortProperty(NameOf(tObce.PSC), DevExpress.Xpo.DB.SortingDirection.Ascending))

        colMesto = New XPCollectionSun(EditUnitOfWork, GetType(tObce))
        colMesto.DisplayableProperties = $"{NameOf(tObce.NazovObce)};{NameOf(tObce.PSC)}"
        colMesto.DisplayablePropertiesSun = colPSC.DisplayableProperties
        colMesto.Sorting = New SortingCollection(New SortProperty(NameOf(tObce.NazovObce), DevExpress.Xpo.DB.SortingDirection.Ascending))
        colOkres = New XPCollectionSun(EditUnitOfWork, GetType(tOkres))
        colOkres.DisplayableProperties = $"{NameOf(tOkres.Okres)}"
        colOkres.DisplayablePropertiesSun = colPSC.DisplayableProperties
        colOkres.Sorting = New SortingCollection(New SortProperty(NameOf(tOkres.Okres), DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Sub

    ''' <summary>
    ''' Delegate types for BeginInvoke; both take a town, so either fits AktualizujObec or
    ''' AktualizujPSC.
    ''' </summary>
    Public Delegate Sub DelAktualizujObec(ByVal Obec As tObce)
    Public Delegate Sub DelAktualizujPSC(ByVal Obec As tObce)

    ''' <summary>
    ''' Commits pending editor input to the bound address before another bound value is set; a
    ''' Nothing town clears the postal code and the district data.
    ''' </summary>
    Private Sub AktualizujPSC(ByVal Obec As tObce)
        Me.BindingContext(Me.ZoznamAdriesBind).EndCurrentEdit()
        Me.cmbPSC.EditValue = Obec?.PSC
        NastavKrajOkres(Obec)
    End Sub

    ''' <summary>
    ''' Same commit-then-set order as AktualizujPSC, here for the town name.
    ''' </summary>
    Private Sub AktualizujObec(ByVal Obec As tObce)
        Me.BindingContext(Me.ZoznamAdriesBind).EndCurrentEdit()
        Me.cmbMesto.EditValue = Obec?.NazovObce
        NastavKrajOkres(Obec)
    End Sub

    Private Sub AktualizujOkres(ByVal Okres As tOkres)
        Me.BindingContext(Me.ZoznamAdriesBind).EndCurrentEdit()
        Me.cmbOkres.EditValue = Okres?.Okres
    End Sub

    ''' <summary>
    ''' Copies the region and district names from the town onto the current address and lets the
    ''' address set its country from the town; a Nothing town sets both names to Nothing. Without a
    ''' current address nothing happens.
    ''' </summary>
    Private Sub NastavKrajOkres(ByVal Obec As tObce)
        If Not Equals(Me.Adresa, Nothing) Then
            Me.Adresa.Kraj = Obec?.Kraj?.Kraj
            Me.Adresa.Okres = Obec?.Okres?.Okres
            Me.Adresa.NastavStatPodlaObce(Obec)
            ' The district combo is only set when the town supplied a district, so an empty one
            ' leaves the combo's text as it was.
            If Not Equals(Me.Adresa.Okres, Nothing) Then
                Me.cmbOkres.EditValue = Obec?.Okres?.Okres
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates a town in the same unit of work from the typed name and postal code and lets the
    ''' user complete it in a modal EditObce. It then reloads both lists so the town can be found
    ''' and queues the town and code updates, whatever the dialog returns.
    ''' </summary>
    Private Sub VytvoritZobrazitNovuObec()
        Dim NovaObec As New tObce(EditUnitOfWork)
        Dim ParametryObec As EditDetailParametre
        NovaObec.NazovObce = Me.cmbMesto.EditValue.ToString
        If Not Equals(Me.cmbPSC.EditValue, Nothing) Then
            NovaObec.PSC = Me.cmbPSC.EditValue.ToString
        End If
        ParametryObec = New EditDetailParametre With {.AplikaciaWin = AplikaciaWin,
        .EditMod = EditMod.Edit,
        .EditObject = NovaObec,
        .EditObjectType = GetType(tObce),
        .ParentObject = Me.Adresa}
        Dim edObce As New EditObce(ParametryObec)

        edObce.ShowDialog()
        colMesto.Reload()
        colPSC.Reload()
        ' BeginInvoke runs these after the current event handling returns, so the combos change
        ' outside the editor's own value processing, town first and postal code second.
        Me.BeginInvoke(New DelAktualizujObec(AddressOf AktualizujObec), NovaObec)
        Me.BeginInvoke(New DelAktualizujPSC(AddressOf AktualizujPSC), NovaObec)
    End Sub

    ''' <summary>
    ''' When a town is typed or chosen, the focused row of the popup grid is taken as that town and
    ''' its postal code is queued; clearing the town sets VypnuteCombo on cmbPSC back to False.
    ''' </summary>
    Private Sub cmbMesto_EditValueChanged(sender As Object, e As EventArgs) Handles cmbMesto.EditValueChanged
        If MaHodnotu(Me.cmbMesto.EditValue) Then 'ak je vybraná názov obce zo zoznamu, nastav aj PSC
            ' The focused row may be missing or not a tObce, so both casts are TryCast and a
            ' failed cast just skips the update.
            Dim lObec As tObce = TryCast(TryCast(Me.cmbMesto.Properties.View.GetRow(Me.cmbMesto.Properties.View.FocusedRowHandle), XPObjectObneDor), tObce)
            If Not Equals(lObec, Nothing) Then
                Me.BeginInvoke(New DelAktualizujPSC(AddressOf AktualizujPSC), lObec)
                cmbPSC.VypnuteCombo = True
            End If
        Else
            cmbPSC.VypnuteCombo = False
        End If
    End Sub

    ''' <summary>
    ''' On leaving cmbMesto the town is found by name through the query instead of the grid row;
    ''' when several towns share a name, the first one the query returns supplies the postal code.
    ''' </summary>
    Private Sub cmbMesto_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cmbMesto.Validating
        If MaHodnotu(Me.cmbMesto.EditValue) Then 'ak je vybraná názov obce zo zoznamu, nastav aj PSC
            Dim lObec As tObce
            lObec = (From ob In qObce Where ob.NazovObce = Me.cmbMesto.EditValue.ToString).FirstOrDefault
            If Not Equals(lObec, Nothing) Then
                Me.BeginInvoke(New DelAktualizujPSC(AddressOf AktualizujPSC), lObec)
                cmbPSC.VypnuteCombo = True
            End If
        Else
            cmbPSC.VypnuteCombo = False
        End If
    End Sub
    ''' <summary>
    ''' Raised when a town row is picked in the grid; both the name and the code are queued from
    ''' that row, and Vynulovat is not read.
    ''' </summary>
    Private Sub cmbMesto_EditValueChangedVyberZGridu(sender As Object, Vynulovat As Boolean, ByVal VybranyXPObject As XPObjectObneDor) Handles cmbMesto.EditValueChangedVyberZGridu
        Dim lObec As tObce = DirectCast(VybranyXPObject, tObce)
        If Not Equals(lObec, Nothing) Then
            Me.BeginInvoke(New DelAktualizujObec(AddressOf AktualizujObec), lObec)
            Me.BeginInvoke(New DelAktualizujPSC(AddressOf AktualizujPSC), lObec)
            cmbPSC.VypnuteCombo = True
        End If
    End Sub

    ''' <summary>
    ''' Handles a town name missing from the list. An unchanged value is ignored. Otherwise the
    ''' global UkladatMesto setting decides between creating a new town record through a dialog and
    ''' only committing the typed name with the postal code cleared.
    ''' </summary>
    Private Sub cmbMesto_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles cmbMesto.ProcessNewValue
        If MaHodnotu(Me.cmbMesto.EditValue) Then
            If Me.cmbMesto.EditValue.Equals(Me.cmbMesto.OldEditValue) Then
                Exit Sub
            End If
            If CType(EditForm.EditObject.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.UkladatMesto Then
                VytvoritZobrazitNovuObec()
            Else 'ak sa mesto neuklada 
                Me.BindingContext(Me.ZoznamAdriesBind).EndCurrentEdit()
                Me.cmbPSC.EditValue = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the town from a postal code only when the focused grid row carries that same code; for
    ''' example, a code typed while focus is still on a row with another code does nothing.
    ''' </summary>
    Private Sub cmbPSC_EditValueChanged(sender As Object, e As EventArgs) Handles cmbPSC.EditValueChanged

        If MaHodnotu(Me.cmbPSC.EditValue) Then
            Dim lObec As tObce = TryCast(TryCast(Me.cmbPSC.Properties.View.GetRow(Me.cmbPSC.Properties.View.FocusedRowHandle), XPObjectObneDor), tObce)
            If Not Equals(lObec, Nothing) Then
                If lObec.PSC.Equals(Me.cmbPSC.EditValue) Then
                    Me.BeginInvoke(New DelAktualizujObec(AddressOf AktualizujObec), lObec)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Typing a street into an empty panel creates a new address and stores the street on it; the
    ''' text is read first because PridajAdresu swaps the item the editor is bound to.
    ''' </summary>
    Private Sub txtUlica_Validated(sender As Object, e As EventArgs) Handles txtUlica.Validated
        If MaHodnotu(Me.txtUlica.EditValue) And Equals(Me.Adresa, Nothing) Then
            Dim ul As String = Me.txtUlica.EditValue.ToString
            PridajAdresu()
            Me.Adresa.Ulica = ul
        End If
    End Sub

    ''' <summary>
    ''' As with the street, a town typed with no current address creates one and receives the saved
    ''' name.
    ''' </summary>
    Private Sub cmbMesto_Validated(sender As Object, e As EventArgs) Handles cmbMesto.Validated
        If MaHodnotu(Me.cmbMesto.EditValue) And Equals(Me.Adresa, Nothing) Then
            Dim m As String = Me.cmbMesto.EditValue.ToString
            PridajAdresu()
            Me.Adresa.Mesto = m
        End If
    End Sub

    ''' <summary>
    ''' As with the street, a postal code typed with no current address creates one and receives the
    ''' saved code.
    ''' </summary>
    Private Sub cmbPSC_Validated(sender As Object, e As EventArgs) Handles cmbPSC.Validated
        If MaHodnotu(Me.cmbPSC.EditValue) And Equals(Me.Adresa, Nothing) Then
            Dim psc As String = Me.cmbPSC.EditValue.ToString
            PridajAdresu()
            Me.Adresa.PSC = psc
        End If
    End Sub
    ''' <summary>
    ''' Choosing an existing address makes it current and writes it to the edited object; clearing
    ''' the lookup leaves the current address in place.
    ''' </summary>
    Private Sub lkpAdresy_EditValueChanged(sender As Object, e As EventArgs) Handles lkpAdresy.EditValueChanged
        If MaHodnotu(Me.lkpAdresy.EditValue) Then
            Me.Adresa = Me.lkpAdresy.EditValue
        End If
    End Sub

    Private Sub btnNovy_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnNovy.ButtonClick
        PridajAdresu()
    End Sub
    ''' <summary>
    ''' Opens the full address dialog on the current address, with the edited object as its parent.
    ''' </summary>
    Private Sub btnOprava_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnOprava.ButtonClick
        Dim ParametryAdresa As New EditDetailParametre With {.AplikaciaWin = AplikaciaWin,
        .EditMod = EditMod.Edit,
        .EditObject = Me.Adresa,
        .EditObjectType = GetType(tAdresa),
        .ParentObject = Me.EditForm.EditObject}
        Dim ed As New EditAdresa(ParametryAdresa)
        ed.ShowDialog()
    End Sub

    ''' <summary>
    ''' The new address joins the bound list and the external list. Adding it to ZoznamAdries fires
    ''' AfterAdd, which already makes it current when none was. The final assignment then empties
    ''' the bound list and re-adds the address, leaving it as the only item.
    ''' </summary>
    Private Sub PridajAdresu()
        Dim lAdresa As New tAdresa(EditUnitOfWork)
        ZoznamAdriesBind.Add(lAdresa)
        ZoznamAdries.Add(lAdresa)
        Adresa = lAdresa
    End Sub

    ''' <summary>
    ''' Empty NullText makes empty town, postal-code and country editors show no null text.
    ''' </summary>
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        Me.cmbMesto.Properties.NullText = String.Empty
        Me.cmbPSC.Properties.NullText = String.Empty
        Me.lkpStat.Properties.NullText = String.Empty
    End Sub


    Private Sub txtCisloSupisne_EditValueChanged(sender As Object, e As EventArgs) Handles txtCisloSupisne.EditValueChanged

    End Sub

    ''' <summary>
    ''' Keeps Adresa in step with the external list: the first address added while none is current
    ''' becomes current, and removing the current one clears it, which leaves the bound list as it
    ''' was.
    ''' </summary>
    Private Sub ZoznamAdries_CollectionChanged(sender As Object, e As XPCollectionChangedEventArgs) Handles ZoznamAdries.CollectionChanged
        If e.CollectionChangedType = XPCollectionChangedType.AfterAdd Then
            If Equals(Me.Adresa, Nothing) Then
                Me.Adresa = e.ChangedObject
            End If
        ElseIf e.CollectionChangedType = XPCollectionChangedType.AfterRemove Then
            If Me.Adresa Is e.ChangedObject Then
                Me.Adresa = Nothing
            End If
        End If
    End Sub

End Class
