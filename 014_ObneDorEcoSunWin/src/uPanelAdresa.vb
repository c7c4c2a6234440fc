' Edits one address (tAdresa) stored in a named member of the object that a detail edit form is
' editing, and keeps the city and PSC combos consistent with municipality (tObce) records.
' InitProperties must run first: it takes the form's unit of work, the member name and the list of
' selectable addresses, then binds street, numbers, city, PSC and country to a one-item collection
' holding the current address. The Adresa setter swaps that item and writes the address back into
' the member; the address lookup, new-address creation and list add/remove events all go through
' it. The city and PSC changing handlers find the matching municipality and post an update of the
' other combo with BeginInvoke, with two flags stopping the resulting change from bouncing back.
' Option Compare Text makes the = and <> string comparisons below case-insensitive.
Option Compare Text
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

''' <summary>
''' Data binding to this control without a named property targets Adresa, so binding it runs the
''' same setter logic as picking an address.
''' </summary>
<Global.System.ComponentModel.DefaultBindingProperty("Adresa")> _
Public Class uPanelAdresa
    Inherits XtraUserControl


    ''' <summary>
    ''' Municipalities that have a PSC, sorted by PSC; data source of the PSC combo.
    ''' </summary>
    Private colPSC As XPCollectionSun
    ''' <summary>
    ''' All municipalities sorted by name; data source of the city combo.
    ''' </summary>
    Private colMesto As XPCollectionSun
    ''' <summary>
    ''' Holds only the current address so the edit controls have a list to bind to; the Adresa
    ''' setter replaces its content.
    ''' </summary>
    Private ZoznamAdriesBind As XPCollectionSun(Of tAdresa)
    Private AplikaciaWin As AplikaciaWin
    ''' <summary>
    ''' Name of the property on the edit object that stores the address, read and written by name
    ''' through GetMemberValue and SetMemberValue.
    ''' </summary>
    Private Member As String
    ''' <summary>
    ''' Queried directly when the user types a city or PSC that was not picked from the popup.
    ''' </summary>
    Private qObce As DevExpress.Xpo.XPQuery(Of tObce)
    ''' <summary>
    ''' Read in OnCreateControl, so it must be set before the control is created to have any effect.
    ''' </summary>
    Public Property ZobrazitSupisneOrientacne As Boolean = False
    Private EditUnitOfWork As UnitOfWorkSun
    Private EditForm As _frmEditDetail

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Every address that can be picked; its add and remove events keep Adresa in step with the
    ''' list.
    ''' </summary>
    Private WithEvents ZoznamAdries As XPCollectionSun


    Private _Adresa As tAdresa
    Public Property Adresa() As tAdresa
       Set(ByVal Value As tAdresa)
          ' When Nothing is assigned only the field changes; the bound collection and the edit
          ' object's member keep the previous address.
          _Adresa = Value
          If _Adresa Is Nothing Then

          Else
             ' RemoveAll before Add keeps the bound collection at one item, so the controls always
             ' show the address just assigned.
             ZoznamAdriesBind.RemoveAll()
             ZoznamAdriesBind.Add(_Adresa)
             ' Writes the address into the edit object under the member name, so every way of
             ' choosing an address is saved on the parent object.
             DirectCast(Me.EditForm.EditObject, XPObjectObneDor).SetMemberValue(Member, _Adresa)

             ' Runs after the member is written, so the comparison with the billing address sees
             ' the new postal address.
             EnableDisableOrganizaciaPostova()
          End If
       End Set
       Get
          If IsDesignMode Then
          Else
          End If
          Return _Adresa
       End Get
    End Property

    ''' <summary>
    ''' Only for an organization's postal address: if it is the very same object as the billing
    ''' address (reference comparison), editing is locked so the shared address is not changed from
    ''' this panel.
    ''' </summary>
    Private Sub EnableDisableOrganizaciaPostova()
       Dim o As tOrganizacia

       If TypeOf Me.EditForm.EditObject Is tOrganizacia Then
          o = DirectCast(Me.EditForm.EditObject, tOrganizacia)
          If Me.Member = "PostovaAdresa" Then
             If o.PostovaAdresa Is o.FakturacnaAdresa Then
                NastavEnabled(False)
             Else
                NastavEnabled(True)
             End If
          End If
       End If
    End Sub

    ''' <summary>
    ''' Locks or unlocks the field edits and the repair button together; the new-address button and
    ''' the address lookup stay usable so the user can still pick or create a different postal
    ''' address.
    ''' </summary>
    Private Sub NastavEnabled(ByVal enabled As Boolean)
       If enabled Then
          txtUlica.ToolTip = ""
       Else
          txtUlica.ToolTip = My.Resources.Pro_uPanelAdresa_PostovaAdresaJeZhodnaSFakturacnouAdresouAkChceteZadat
       End If

       txtUlica.ReadOnly = Not enabled
       txtCisloSupisne.ReadOnly = Not enabled
       txtCisloOrientacne.ReadOnly = Not enabled
       cmbMesto.ReadOnly = Not enabled
       cmbPSC.ReadOnly = Not enabled
       lkpStat.ReadOnly = Not enabled
       btnOprava.Enabled = enabled

    End Sub


    ''' <summary>
    ''' Order matters here: EditForm, Member and ZoznamAdriesBind must exist before Adresa is
    ''' assigned, because the setter uses all three, and ZoznamAdries must be set before any address
    ''' is added so its events reach this control.
    ''' </summary>
    Public Sub InitProperties(ByVal lEditForm As _frmEditDetail, ByVal Zoznam As XPCollectionSun,
                              ByVal lMember As String) 'adresa sa nastaví pri metóde Adresa.setter, ak je inicializovaná
       If Not IsDesignMode Then
          Me.EditForm = lEditForm
          Me.EditUnitOfWork = Me.EditForm.EditUnitOfWork
          Me.AplikaciaWin = Me.EditForm.AplikaciaWin
          Me.Member = lMember
          Me.ZoznamAdries = Zoznam
          ZoznamAdriesBind = New XPCollectionSun(Of tAdresa)(Me.EditUnitOfWork, False)
          Me.Adresa = TryCast(DirectCast(Me.EditForm.EditObject, XPObjectObneDor).GetMemberValue(Me.Member), tAdresa)

          btnNovy.ToolTip = My.Resources.Nová_adresa_F5
          btnOprava.ToolTip = My.Resources.Formulár_adresy_F6


          BindXpoTextEdit(txtUlica, NameOf(tAdresa.Ulica), ZoznamAdriesBind, Adresa, False)
          txtUlica.Properties.NullValuePrompt = My.Resources.Ulica
          BindXpoTextEdit(txtCisloSupisne, NameOf(tAdresa.Supisne), ZoznamAdriesBind, Adresa, False)
          BindXpoTextEdit(txtCisloOrientacne, NameOf(tAdresa.Orientacne), ZoznamAdriesBind, Adresa, False)

          ' Must run before the combos below are given colPSC and colMesto as data sources.
          VytvorKolekciuPSC()


          BindXpoLookup(lkpAdresy, NameOf(tAdresa.CelaAdresa), Zoznam, Nothing, {NameOf(tAdresa.CelaAdresa)}, Adresa, 0)
          lkpAdresy.ToolTip = My.Resources.Výber_adresy


          cmbPSC.VypniTriBodkyTlacitka = True
          cmbPSC.Properties.DataSource = colPSC
          cmbPSC.Properties.ValueMember = NameOf(tObce.PSC)
          cmbPSC.Properties.DisplayMember = NameOf(tObce.PSC)
          cmbPSC.Properties.NullValuePrompt = My.Resources.PSČ
          ' Both the value and display member are the PSC, so the combo's EditValue is a plain PSC
          ' string written straight into the bound address.
          cmbPSC.DataBindings.Add("EditValue", ZoznamAdriesBind, NameOf(tObce.PSC), True, DataSourceUpdateMode.OnPropertyChanged)

          cmbMesto.Properties.DataSource = colMesto
          cmbMesto.Properties.ImmediatePopup = False
          cmbMesto.Properties.ValueMember = NameOf(tObce.NazovObce)
          cmbMesto.Properties.DisplayMember = NameOf(tObce.NazovObce)
          cmbMesto.Properties.NullValuePrompt = My.Resources.Mesto

          cmbMesto.DataBindings.Add("EditValue", ZoznamAdriesBind, NameOf(tAdresa.Mesto), True, DataSourceUpdateMode.OnPropertyChanged)

          ' The country lookup lists every tStat from the same unit of work and writes the
          ' selected object into the address, not a key.
          BindXpoLookupView(lkpStat, NameOf(tAdresa.Stat), GetView(Of tStat)(EditUnitOfWork, Nothing, Nothing), "Stat!",
                    {NameOf(tAdresa.Stat)}, ZoznamAdriesBind, 0, -1, "EditValueObject")

          lkpStat.Properties.NullValuePrompt = My.Resources.Štát
          ' Created on the edit unit of work, so municipalities found by typed name or PSC belong
          ' to the same session as the address.
          qObce = New DevExpress.Xpo.XPQuery(Of tObce)(EditUnitOfWork)
       End If
    End Sub

    Private Sub VytvorKolekciuPSC()
       ' Only municipalities whose PSCExistuje is True appear in the PSC list; the city list below
       ' has no filter.
       colPSC = New XPCollectionSun(EditUnitOfWork, GetType(tObce),
                                    CriteriaOperator.Parse($"{NameOf(tObce.PSCExistuje)} = ?", True), New SortProperty() {})
       colPSC.DisplayableProperties = $"{NameOf(tObce.PSC)};{NameOf(tObce.NazovObce)}"
       colPSC.DisplayablePropertiesSun = colPSC.DisplayableProperties
       colPSC.Sorting = New SortingCollection(New SortProperty(NameOf(tObce.PSC), DevExpress.Xpo.DB.SortingDirection.Ascending))
       colMesto = New XPCollectionSun(EditUnitOfWork, GetType(tObce))
       colMesto.DisplayableProperties = $"{NameOf(tObce.NazovObce)};{NameOf(tObce.PSC)}"
       colMesto.DisplayablePropertiesSun = colPSC.DisplayableProperties
       colMesto.Sorting = New SortingCollection(New SortProperty(NameOf(tObce.NazovObce), DevExpress.Xpo.DB.SortingDirection.Ascending))

    End Sub

    ''' <summary>
    ''' EndCurrentEdit first pushes any pending value from the bound controls into the address, so
    ''' setting the other combo does not overwrite an unsaved edit.
    ''' </summary>
    Private Sub AktualizujPSC(ByVal Obec As tObce)
       Me.BindingContext.Item(ZoznamAdriesBind).EndCurrentEdit()
       cmbPSC.EditValue = Obec?.PSC
       NastavKrajOkres(Obec)
    End Sub
    Private Sub AktualizujObec(ByVal Obec As tObce)
       Me.BindingContext.Item(ZoznamAdriesBind).EndCurrentEdit()
       cmbMesto.EditValue = Obec?.NazovObce
       NastavKrajOkres(Obec)
    End Sub

    ''' <summary>
    ''' Null-propagation means a Nothing municipality clears Kraj and Okres rather than leaving old
    ''' values; the country is then set from the municipality by the address itself.
    ''' </summary>
    Private Sub NastavKrajOkres(ByVal Obec As tObce)
       If Adresa IsNot Nothing Then
          Adresa.Kraj = Obec?.Kraj?.Kraj
          Adresa.Okres = Obec?.Okres?.Okres
          Me.Adresa.NastavStatPodlaObce(Obec)
       End If
    End Sub
    ''' <summary>
    ''' Called only when the city combo has a value, so the ToString call has input. The new
    ''' municipality lives in the edit unit of work, so it is saved together with the form's
    ''' changes.
    ''' </summary>
    Private Sub VytvoritZobrazitNovuObec()
       Dim Obec As New tObce(EditUnitOfWork)
       Obec.NazovObce = cmbMesto.EditValue.ToString
       If cmbPSC.EditValue IsNot Nothing Then
          Obec.PSC = cmbPSC.EditValue.ToString
       End If
       Dim lEditObecParametre As New EditDetailParametre
       lEditObecParametre.AplikaciaWin = Me.AplikaciaWin
       lEditObecParametre.EditMod = EditMod.EditDetailMod
       lEditObecParametre.EditObject = Obec
       lEditObecParametre.EditObjectType = GetType(tObce)
       lEditObecParametre.ParentObject = Adresa
       Dim lEditObec As New EditObce(lEditObecParametre)
       lEditObec.ShowDialog()
       ' Both lists are reloaded after the dialog so the new municipality can be found by the
       ' combos.
       colMesto.Reload()
       colPSC.Reload()
       ' Posted rather than called so the combo updates run after the current ProcessNewValue
       ' handling has finished.
       Me.BeginInvoke(New DelAktualizujObec(AddressOf AktualizujObec), Obec)
       Me.BeginInvoke(New DelAktualizujPSC(AddressOf AktualizujPSC), Obec)

    End Sub


    ''' <summary>
    ''' Flag handshake with the PSC handler: a change with neither flag set is the user's, and sets
    ''' menimMesto; if menimPSC is set this change came from the PSC handler's posted update, so the
    ''' flag is cleared and nothing is looked up.
    ''' </summary>
    Private Sub cmbMesto_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles cmbMesto.EditValueChanging
       If DirectCast(Me.EditForm.EditObject.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.NekontrolovatMestoPSC Then
          Exit Sub
       End If

       If e.NewValue Is Nothing Then
       Else
          Dim ZadallNovyMestoPSC As Object

          If Not Me.menimMesto AndAlso Not Me.menimPSC Then
             Me.menimMesto = True
          ElseIf Me.menimPSC Then
             Me.menimPSC = False
             Exit Sub
          End If

          ZadallNovyMestoPSC = e.NewValue

          Dim ovvm As tObce = TryCast(TryCast(Me.cmbMesto.Properties.View.GetRow(Me.cmbMesto.Properties.View.FocusedRowHandle), XPObjectObneDor), tObce)
          Dim novaObec As tObce = Nothing


          ' Three sources are tried in turn: a different row focused in the popup, a typed string
          ' not yet looked up, or a tObce object not yet written. The last-seen name and PSC stop
          ' the same municipality being handled twice. Example: focus stays on the row remembered
          ' last time and the user types "Levice" → the first test fails and the string branch
          ' queries by name.
          If (ovvm?.NazovObce <> obec_poslednaObecSelectNazov OrElse ovvm?.PSC <> obec_poslednaObecSelectPSC) Then
             'Ak sa zmenil item v ComboBoxe,
             'vyberáme obec zo ComboBoxu
             novaObec = ovvm

             obec_poslednaObecSelectNazov = novaObec?.NazovObce
             obec_poslednaObecSelectPSC = novaObec?.PSC
          ElseIf TypeOf ZadallNovyMestoPSC Is String AndAlso ZadallNovyMestoPSC.ToString() <> obec_poslednaObecWriteNazov Then
             'Ak
             'Sme v editácií
             'Zadal užívateľ novú hodnotu do ComboBoxu
             'Hľadáme, či nebola teraz zadaná obec (lebo je v databáze)

             'Pre každý prípad pozor: nesmie sa vyhodiť vyhľadanie obce do podúlohy Nemusí sa to stíhať pre každý prípad!!!
             novaObec = (From ob In qObce Select ob Where ob.NazovObce.Equals(ZadallNovyMestoPSC.ToString())).FirstOrDefault
             obec_poslednaObecWriteNazov = novaObec?.NazovObce
             obec_poslednaObecWritePSC = novaObec?.PSC
          Else
             If TypeOf ZadallNovyMestoPSC Is tObce Then
                ' Both name and PSC must differ from the last written municipality for this branch
                ' to take the object.
                If DirectCast(ZadallNovyMestoPSC, tObce)?.NazovObce <> obec_poslednaObecWriteNazov AndAlso
                      DirectCast(ZadallNovyMestoPSC, tObce)?.PSC <> obec_poslednaObecWritePSC Then

                   novaObec = DirectCast(ZadallNovyMestoPSC, tObce)
                   obec_poslednaObecWriteNazov = novaObec?.NazovObce
                   obec_poslednaObecWritePSC = novaObec?.PSC

                   Me.BeginInvoke(New DelAktualizujObec(AddressOf AktualizujObec), novaObec)
                End If


             End If


          End If

          ' Whichever branch found a municipality, the PSC combo is then updated from it after
          ' this event completes.
          If novaObec IsNot Nothing Then
             NastavAdresuPoPrvejZmeneObceAleboPSC(novaObec)
             Me.BeginInvoke(New DelAktualizujPSC(AddressOf AktualizujPSC), novaObec)
          End If

       End If


    End Sub

    ''' <summary>
    ''' Fires when the typed city is not in the list; depending on the global UkladatMesto setting
    ''' either a new municipality is created and edited, or the PSC is cleared since it cannot
    ''' belong to an unknown city.
    ''' </summary>
    Private Sub cmbMesto_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs) Handles cmbMesto.ProcessNewValue
       If MaHodnotu(cmbMesto.EditValue) Then
          If cmbMesto.EditValue.Equals(cmbMesto.OldEditValue) Then

             Exit Sub

          End If
          If DirectCast(Me.EditForm.EditObject.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.UkladatMesto Then
             VytvoritZobrazitNovuObec()
          Else
             Me.cmbPSC.EditValue = Nothing
          End If
       End If

    End Sub

    ''' <summary>
    ''' Mirror of the city handler: a user change sets menimPSC, and a change caused by the city
    ''' handler's posted PSC update clears menimMesto and stops.
    ''' </summary>
    Private Sub cmbPSC_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles cmbPSC.EditValueChanging


       If DirectCast(Me.EditForm.EditObject.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.NekontrolovatMestoPSC Then
          Exit Sub
       End If

       Dim ZadallNovyMestoPSC As Object

       If e.NewValue Is Nothing Then
       Else
          If Not Me.menimMesto AndAlso Not Me.menimPSC Then
             Me.menimPSC = True
          ElseIf Me.menimMesto Then
             Me.menimMesto = False
             Exit Sub
          End If

          ZadallNovyMestoPSC = e.NewValue

          Dim ovvm As tObce
          ' With a row handle of zero or below the view is not read, ovvm stays Nothing and the
          ' choice falls to the typed-value lookup.
          If Me.cmbPSC.Properties.View.FocusedRowHandle > 0 Then 'kvoli performance pri debugovaní
             ovvm = TryCast(TryCast(Me.cmbPSC.Properties.View.GetRow(Me.cmbPSC.Properties.View.FocusedRowHandle), XPObjectObneDor), tObce)
          End If

          Dim novaObec As tObce = Nothing

          ' Only two sources here: a newly focused row, or a typed PSC that differs from the last
          ' one looked up.
          If ovvm?.NazovObce <> psc_poslednaObecSelectNazov OrElse ovvm?.PSC <> psc_poslednaObecSelectPSC Then
             'Ak sa zmenil item v ComboBoxe,
             'vyberáme obec zo ComboBoxu
             novaObec = ovvm

             psc_poslednaObecSelectNazov = novaObec?.NazovObce
             psc_poslednaObecSelectPSC = novaObec?.PSC
          ElseIf TypeOf ZadallNovyMestoPSC Is String AndAlso ZadallNovyMestoPSC.ToString() <> psc_poslednaObecWritePSC Then
             'Ak
             'Sme v editácií
             'Zadal užívateľ novú hodnotu do ComboBoxu
             'Hľadáme, či nebola teraz zadaná obec (lebo je v databáze)

             'Pre každý prípad pozor: nesmie sa vyhodiť vyhľadanie obce do podúlohy Nemusí sa to stíhať pre každý prípad!!!
             novaObec = (From ob In qObce Select ob Where ob.PSC.Equals(ZadallNovyMestoPSC.ToString())).FirstOrDefault

             psc_poslednaObecWriteNazov = novaObec?.NazovObce
             psc_poslednaObecWritePSC = novaObec?.PSC

          End If

          If novaObec IsNot Nothing Then
             NastavAdresuPoPrvejZmeneObceAleboPSC(novaObec)
             ' The PSC delegate type is used only for its matching signature; the target is
             ' AktualizujObec, so the city combo follows the chosen PSC.
             Me.BeginInvoke(New DelAktualizujPSC(AddressOf AktualizujObec), novaObec)
          End If
       End If

    End Sub

    ''' <summary>
    ''' Acts only when street, city and PSC are all empty, i.e. the first value entered on a blank
    ''' panel; an address is created so the municipality has somewhere to go.
    ''' </summary>
    Private Sub NastavAdresuPoPrvejZmeneObceAleboPSC(ByVal obec As tObce)
       If txtUlica.EditValue Is Nothing AndAlso cmbMesto.EditValue Is Nothing AndAlso cmbPSC.EditValue Is Nothing Then
          'pridá adresu bez ulice, lebo do adresy hneď musíme dať mesto, ktoré vzišlo ako nová obec
          PridajAdresu()
          Me.Adresa.Mesto = obec.NazovObce
          Me.Adresa.PSC = obec.PSC
       End If
    End Sub

    Private Sub txtUlica_Validated(sender As Object, e As EventArgs) Handles txtUlica.Validated


       'tu sa musí riešiť, aby pri programatickom menení údajov v inicializačnej fáze formulára
       ' nevznikali prázdne Adresy, alebo aby sa nespúšťal kód v designovom režime alebo testovacom režime
       If MaHodnotu(txtUlica.EditValue) And Adresa Is Nothing Then
          ' The value is copied before PridajAdresu because the new address replaces the bound
          ' item the text box shows.
          Dim Ulica As String = txtUlica.EditValue.ToString
          PridajAdresu()
          Me.Adresa.Ulica = Ulica
       End If


    End Sub

    Private Sub cmbMesto_Validated(sender As Object, e As EventArgs) Handles cmbMesto.Validated
       ' Same pattern as the street: the first city entered on a panel without an address creates
       ' one and stores the city.
       If MaHodnotu(cmbMesto.EditValue) And Adresa Is Nothing Then
          Dim Mesto As String = cmbMesto.EditValue.ToString
          PridajAdresu()
          Me.Adresa.Mesto = Mesto
       End If
    End Sub
    Private Sub cmbPSC_Validated(sender As Object, e As EventArgs) Handles cmbPSC.Validated
       ' Same pattern for the PSC.
       If MaHodnotu(cmbPSC.EditValue) And Adresa Is Nothing Then
          Dim PSC As String = cmbPSC.EditValue.ToString
          PridajAdresu()
          Me.Adresa.PSC = PSC
       End If
    End Sub

    ''' <summary>
    ''' Picking an address from the list makes it current, which through the setter also stores it
    ''' in the edit object's member.
    ''' </summary>
    Private Sub lkpAdresy_EditValueChanged(sender As Object, e As EventArgs) Handles lkpAdresy.EditValueChanged
       If MaHodnotu(lkpAdresy.EditValue) Then
          Adresa = CType(lkpAdresy.EditValue, tAdresa)
       End If
    End Sub

    Private Sub btnNovy_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnNovy.ButtonClick
       PridajAdresu()
    End Sub


    ''' <summary>
    ''' Opens the full address form on the current address, with the edited object as parent, in a
    ''' modal dialog.
    ''' </summary>
    Private Sub btnOprava_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnOprava.ButtonClick


       Dim lEditParamAdresa As New EditDetailParametre
       lEditParamAdresa.AplikaciaWin = Me.AplikaciaWin
       lEditParamAdresa.EditMod = EditMod.EditDetailMod
       lEditParamAdresa.EditObject = Adresa
       lEditParamAdresa.EditObjectType = GetType(tAdresa)
       lEditParamAdresa.ParentObject = EditForm.EditObject

       Dim EditAdresaForm As New EditAdresa(lEditParamAdresa)
       EditAdresaForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Adding to ZoznamAdries raises its CollectionChanged event, which may already make the new
    ''' address current; the explicit assignment then makes it current in every case.
    ''' </summary>
    Private Sub PridajAdresu()
       Dim NovaAdresa As New tAdresa(Me.EditUnitOfWork)
       ZoznamAdriesBind.Add(NovaAdresa)
       ZoznamAdries.Add(NovaAdresa)
       Adresa = NovaAdresa
    End Sub

    Protected Overrides Sub OnCreateControl()
       MyBase.OnCreateControl()
       ' Empty NullText lets the NullValuePrompt texts set in InitProperties show in empty
       ' editors.
       cmbMesto.Properties.NullText = String.Empty
       cmbPSC.Properties.NullText = String.Empty
       lkpStat.Properties.NullText = String.Empty

       If ZobrazitSupisneOrientacne = False Then
          ' With the house-number boxes hidden the street box takes the country lookup's width so
          ' the row lines up.
          txtUlica.Width = lkpStat.Width
          txtCisloSupisne.Visible = False
          txtCisloOrientacne.Visible = False
       End If
    End Sub

    Private Sub txtCisloSupisne_EditValueChanged(sender As Object, e As EventArgs) Handles txtCisloSupisne.EditValueChanged

    End Sub

    ''' <summary>
    ''' Keeps Adresa in step with the list: the first address added becomes current when none is,
    ''' and removing the current address clears it.
    ''' </summary>
    Private Sub ZoznamAdries_CollectionChanged(sender As Object, e As DevExpress.Xpo.XPCollectionChangedEventArgs) Handles ZoznamAdries.CollectionChanged
       If e.CollectionChangedType = DevExpress.Xpo.XPCollectionChangedType.AfterAdd Then
          If Adresa Is Nothing Then
             Adresa = CType(e.ChangedObject, tAdresa)
          End If
       ElseIf e.CollectionChangedType = DevExpress.Xpo.XPCollectionChangedType.AfterRemove Then
          If Adresa Is e.ChangedObject Then
             Adresa = Nothing
          End If
       End If
    End Sub
    ''' <summary>
    ''' Set while a user change to the city is in progress, so the PSC change it triggers is ignored
    ''' once; cleared by the PSC handler.
    ''' </summary>
    Private menimMesto As Boolean
    Public Delegate Sub DelAktualizujObec(ByVal Obec As tObce)
    ''' <summary>
    ''' Last municipality taken from a typed or passed value in the city handler, used to skip a
    ''' repeat of the same input.
    ''' </summary>
    Private obec_poslednaObecWriteNazov As String
    Private obec_poslednaObecWritePSC As String
    ''' <summary>
    ''' Last municipality taken from the focused popup row in the city handler.
    ''' </summary>
    Private obec_poslednaObecSelectNazov As String
    Private obec_poslednaObecSelectPSC As String
    ''' <summary>
    ''' Counterpart of menimMesto for changes started in the PSC combo.
    ''' </summary>
    Private menimPSC As Boolean
    Public Delegate Sub DelAktualizujPSC(ByVal Obec As tObce)
    ''' <summary>
    ''' Last municipality found from a typed PSC.
    ''' </summary>
    Private psc_poslednaObecWriteNazov As String
    Private psc_poslednaObecWritePSC As String
    ''' <summary>
    ''' Last municipality taken from the focused PSC popup row.
    ''' </summary>
    Private psc_poslednaObecSelectNazov As String
    Private psc_poslednaObecSelectPSC As String
    Private Sub cmbMesto_EditValueChanged(sender As Object, e As EventArgs) Handles cmbMesto.EditValueChanged
       If DirectCast(Me.EditForm.EditObject.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.NekontrolovatMestoPSC Then
          Exit Sub
       End If
    End Sub
 End Class
