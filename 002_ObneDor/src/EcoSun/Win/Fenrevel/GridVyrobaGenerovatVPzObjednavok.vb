' Lets the user pick open order items to put on a production order and set a quantity to produce
' for each. Load fills the filter editors. The refresh button queries items from the caller's unit
' of work, presets each item's editable quantity from DajMnozstvo and rebinds the grid. The
' generate button checks that a document type is set and that no listed quantity exceeds its
' DajMnozstvo. It then appends an (Oid, quantity) tuple for each checked row to the caller's list
' and closes with OK, so the caller reads the result from its own list instance.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls


Namespace EcoSun.Win.Fenrevel
Public Class GridVyrobaGenerovatVPzObjednavok

    ''' <summary>
    ''' Items shown in the grid; Nothing until the first refresh, so Validacia skips the quantity
    ''' check if the user generates before refreshing.
    ''' </summary>
    Public Polozky As Fw.Data.XPCollectionSun
    ''' <summary>
    ''' Holds the list instance the caller passed in; Generate only appends to it, so any entries
    ''' the caller put there beforehand are kept.
    ''' </summary>
    Public PolozkyPotvrdene As List(Of Tuple(Of Guid, Decimal))

    ''' <summary>
    ''' A single calculator editor created with the form; InitColumnDizajn attaches it to the
    ''' quantity column, and its Enter and KeyPress handlers below use it.
    ''' </summary>
    Private WithEvents RepositoryCalcEdit As New Fw.Win.bRepositoryItemCalcEdit

    Private VyrobnyPrikaz As tVyrobnyPrikaz
    ''' <summary>
    ''' Set from the type lookup only when Generate is clicked, right before validation.
    ''' </summary>
    Public VybranyTyp As tDokladTyp
    ''' <summary>
    ''' Unit of work shared with the caller; every query, lookup and collection in this form reads
    ''' through it.
    ''' </summary>
    Private Uow As EcoSun.Data.UnitOfWorkEcoSun

    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return AplikaciaData
        End Get
    End Property

    ''' <summary>
    ''' pParentForm must be an EditVyrobnyPrikaz, because it is stored in a field of that type; the
    ''' list argument is kept, not copied, so results reach the caller.
    ''' </summary>
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, pParentForm As Form, pUow As UnitOfWorkEcoSun, ByRef pVratOkPolozky As List(Of Tuple(Of Guid, Decimal)))
        MyBase.New(lAplikaciaWin)

        ' Tento hovor vyžaduje Návrhára
        InitializeComponent()

        ' Vloží všetky pripojenia inicializácie po inicializácii komponentu.
        PolozkyPotvrdene = pVratOkPolozky
        EditVP = pParentForm
        Me.Icon = pParentForm.Icon
        PanelGridPolozky.DC_Postfix = "GenVPzObj2"
        Uow = pUow
    End Sub

    Private EditVP As EditVyrobnyPrikaz


    ''' <summary>
    ''' Sets up the grid for read-only browsing with checkbox row selection: no new, delete or
    ''' double-click actions.
    ''' </summary>
    Private Sub NastavGrid()
        PanelGridPolozky.NechcemOznacX = True
        PanelGridPolozky.NovyDisabled = True
        PanelGridPolozky.VymazDisabled = True
        PanelGridPolozky.VypniEdit = True
        PanelGridPolozky.NechcemNovyDvojklik = True
        PanelGridPolozky.NieBaseGridDvojklik = True
        PanelGridPolozky.ZobrazitBarNadpis = False

        PanelGridPolozky.NerobSelectedRow = True
        PanelGridPolozky.CheckBoxRowSelect = True

        ' Binds an empty tPolOPF collection, so the grid stays empty until the refresh button
        ' calls NaplnZoznam.
        PanelGridPolozky.InitAsParent(New Fw.Data.XPCollectionSun(Uow, GetType(tPolOPF), False), Nothing, AplikaciaWin, False, False, Nothing)
    End Sub

    Private Sub GridVyrobaGenerovatVPzObjednavok_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NastavGrid()
        NastavTypDokladu()
        ' Each date bound falls back to today when empty or still at the default Date, so a first
        ' refresh with untouched filters shows only today's orders and expeditions.
        If BDateEditDatumObjOd.EditValue Is Nothing OrElse CType(BDateEditDatumObjOd.EditValue, Date) = New Date Then BDateEditDatumObjOd.EditValue = DateTime.Now
        If BDateEditDatumObjDo.EditValue Is Nothing OrElse CType(BDateEditDatumObjDo.EditValue, Date) = New Date Then BDateEditDatumObjDo.EditValue = DateTime.Now
        If BDateEditDatumExpedicieOd.EditValue Is Nothing OrElse CType(BDateEditDatumExpedicieOd.EditValue, Date) = New Date Then BDateEditDatumExpedicieOd.EditValue = DateTime.Now
        If BDateEditDatumExpedicieDo.EditValue Is Nothing OrElse CType(BDateEditDatumExpedicieDo.EditValue, Date) = New Date Then BDateEditDatumExpedicieDo.EditValue = DateTime.Now

        Dim Xpc As New Fw.Data.XPCollectionSun(Uow, GetType(tSklad), True)
        Dim Sorting As New SortingCollection
        Sorting.Add(New SortProperty("Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
        Xpc.Sorting = Sorting
        Fw.Win.SpolFun.BindCheckedComboBox(BCheckedComboBoxEditSklad, Xpc, "CisloNazov", "Oid", Nothing, Nothing)
        ' Clearing EditValue leaves no warehouse checked, so no warehouse filter applies until the
        ' user checks one.
        BCheckedComboBoxEditSklad.EditValue = Nothing

        Dim Xpc2 As New Fw.Data.XPCollectionSun(Uow, GetType(tOrganizacia), True)
        Dim Sorting2 As New SortingCollection
        Sorting2.Add(New SortProperty("Nazov", DevExpress.Xpo.DB.SortingDirection.Ascending))
        Xpc2.Sorting = Sorting2
        Fw.Win.SpolFun.BindCheckedComboBox(BCheckedComboBoxEditOrganizacie, Xpc2, "NazovSidlo", "Oid", Nothing, Nothing)
        BCheckedComboBoxEditOrganizacie.EditValue = Nothing

        Fw.Win.SpolFun.BindSearchLookUpEditLinq(BSearchLookUpEditOrganizacia, "Nazov", (From o In New XPQuery(Of tOrganizacia)(Uow) Select o), "Organizacia!", SpolFunES.GetStlpceOrganizacia(AplikaciaData), Nothing, 0, 750)

        ' Hides and disables buttons 1 to 3 of the organization search, so it only serves to pick
        ' a value, which the EditValueChanged handler moves into the checked list.
        BSearchLookUpEditOrganizacia.Properties.Buttons(1).Enabled = False
        BSearchLookUpEditOrganizacia.Properties.Buttons(1).Visible = False
        BSearchLookUpEditOrganizacia.Properties.Buttons(2).Enabled = False
        BSearchLookUpEditOrganizacia.Properties.Buttons(2).Visible = False
        BSearchLookUpEditOrganizacia.Properties.Buttons(3).Enabled = False
        BSearchLookUpEditOrganizacia.Properties.Buttons(3).Visible = False
    End Sub

    Private Sub NastavTypDokladu()
        Dim Xpc As New Fw.Data.XPCollectionSun(Uow, GetType(tDokladTyp))
        ' Only document types matching this movement code are offered; the first is preselected
        ' and locked. If none match, no type is selected and Validacia blocks generation.
        Xpc.Criteria = CriteriaOperator.Parse("TypPohybu.Kod = 701")
        Fw.Win.SpolFun.BindXpoLookup(BLookUpEditTyp, "KodNazov", Xpc, Nothing, {"Kod", "Nazov"}, Nothing, 0)
        BLookUpEditTyp.ItemIndex = 0
        BLookUpEditTyp.ReadOnly = True
    End Sub

    ''' <summary>
    ''' Collects every failed rule into Info and shows them in one dialog at the end; the result is
    ''' the function's name variable, True unless a rule set it False.
    ''' </summary>
    Private Function Validacia() As Boolean
        Validacia = True

        If VybranyTyp Is Nothing Then
            Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, "Typ dokladu musí byť zadaný", String.Empty)
            Validacia = False
        End If

        If Polozky IsNot Nothing Then
            ' Checks all listed items, checked or not. Example: an item with Vyrobiť 12 and
            ' DajMnozstvo 10 fails, and the message names the first such item's Cislo and 10 as
            ' the amount still missing.
            Dim Chyba = From p In Polozky Where CType(p, tPolOPF).MnozstvoOPF > DajMnozstvo(CType(p, tPolOPF))
            If Chyba.Count > 0 Then
                Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, "Množstvo ""Vyrobiť"" nemôže byť vyššie ako je objednané/už v iných VP ", "Položke: " & CType(Chyba.First(), tPolOPF).Cislo & " chýba len " & CStr(DajMnozstvo(CType(Chyba.First(), tPolOPF))))
                Validacia = False
            End If
        End If

        If Validacia = False Then
            Info.ListShowDialog(False)
        End If
    End Function

    Private Sub BSimpleButtonGenerovat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGenerovat.Click
        'Validácia - ak je nejaký problém, nepokračovať

        VybranyTyp = CType(BLookUpEditTyp.EditValue, tDokladTyp)

        If Validacia() = False Then Exit Sub
        Cursor.Current = Cursors.WaitCursor

        'Položky na VP, ktoré je možné zaradiť každá s množstvom sa zaradia do vstupného objektu PolozkyPotvrdene (v volajúcej metóde)
        For i As Integer = 0 To PanelGridPolozky.GridView.GetSelectedRows().Count - 1

            Dim pol As tPolOPF = DirectCast(PanelGridPolozky.GridView.GetRow(PanelGridPolozky.GridView.GetSelectedRows()(i)), tPolOPF)
            PolozkyPotvrdene.Add((pol.Oid, pol.MnozstvoOPF).ToTuple())

        Next


        Cursor.Current = Cursors.Default
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub

    Private Sub InitColumnDizajn()
        If Not DesignMode Then
            Dim nepoVPcisloCol = PanelGridPolozky.GridView.Columns("DodaneKorekcia")
            Dim mnozstvoOPF = PanelGridPolozky.GridView.Columns("MnozstvoOPF")

            If mnozstvoOPF IsNot Nothing Then
                mnozstvoOPF.Caption = "Vyrobiť"
                PanelGridPolozky.GridView.OptionsBehavior.Editable = True

                mnozstvoOPF.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                RepositoryCalcEdit.Buttons.Clear()

                ' The editor name is built from the hidden column's field name with dots replaced.
                ' Example: DodaneKorekcia gives RICE_DodaneKorekcia.
                RepositoryCalcEdit.Name = "RICE_" & nepoVPcisloCol.FieldName.Replace(".", "_")
                RepositoryCalcEdit.Appearance.BackColor = ObneDor.Fw.Win.Skin.GetFarbaFocusedControl

                PanelGridPolozky.GridControl.RepositoryItems.Add(RepositoryCalcEdit)
                mnozstvoOPF.ColumnEdit = RepositoryCalcEdit

                mnozstvoOPF.OptionsColumn.AllowEdit = True
                mnozstvoOPF.OptionsColumn.AllowShowHide = False

                mnozstvoOPF.AppearanceHeader.FontStyleDelta = Drawing.FontStyle.Bold
                mnozstvoOPF.AppearanceCell.FontStyleDelta = Drawing.FontStyle.Bold

                mnozstvoOPF.AppearanceHeader.Options.UseFont = True
                mnozstvoOPF.AppearanceCell.Options.UseFont = True

            End If

            If nepoVPcisloCol IsNot Nothing Then
                nepoVPcisloCol.OptionsColumn.AllowEdit = False
                nepoVPcisloCol.AppearanceHeader.FontStyleDelta = Drawing.FontStyle.Regular
                nepoVPcisloCol.AppearanceCell.FontStyleDelta = Drawing.FontStyle.Regular

                nepoVPcisloCol.AppearanceHeader.FontStyleDelta = Drawing.FontStyle.Regular
                nepoVPcisloCol.AppearanceCell.FontStyleDelta = Drawing.FontStyle.Regular

                nepoVPcisloCol.AppearanceHeader.Options.UseFont = False
                nepoVPcisloCol.AppearanceCell.Options.UseFont = False
                ' The correction column stays in the view but is hidden, locked and drawn without
                ' the bold style.
                nepoVPcisloCol.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Time the calculator editor was last entered; reset to Nothing, the earliest Date, so later
    ''' key presses are far outside the window.
    ''' </summary>
    Dim BolRepositoryEnter As Date = Nothing

    Private Sub RepositoryCalcEditCiastocnaUhrada_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryCalcEdit.Enter
        BolRepositoryEnter = Now()
    End Sub
    'Ochrana voci dvojitemu stlaceniu
    Private Sub RepositoryCalcEditCiastocnaUhrada_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles RepositoryCalcEdit.KeyPress
        ' A key press arriving within 50 ms of entering the editor is swallowed. The reset means
        ' only that first press is dropped; later presses pass through.
        If (Now() - BolRepositoryEnter).TotalMilliseconds < 50 Then
            e.Handled = True
            BolRepositoryEnter = Nothing
        End If
    End Sub

    Private Sub BSimpleButtonAktualizuj_Click(sender As Object, e As EventArgs) Handles BSimpleButtonAktualizuj.Click
        NaplnZoznam()
    End Sub

    Private Sub NaplnZoznam()

        Cursor.Current = Cursors.WaitCursor
        Dim jsk = BDateEditDatumObjOd.EditValue
        Dim jsl = BDateEditDatumObjDo.EditValue
        Dim jsm = BDateEditDatumExpedicieOd.EditValue
        Dim jsn = BDateEditDatumExpedicieDo.EditValue
        Dim jso = BCheckedComboBoxEditSklad.GetCheckedValues(True, False, False)
        Dim jsp = BCheckedComboBoxEditOrganizacie.GetCheckedValues(True, False, False)

        ' Base filter: items with an order document, catalog Charakter 0, not fully delivered and
        ' not yet fully placed on production orders, stored in a finished-goods warehouse.
        Dim xpq = (From p In New XPQuery(Of tPolOPF)(Uow) Where
                                                                    p.DokladODPFV IsNot Nothing _
                                                                AndAlso p.Katalog.Charakter = 0 _
                                                                AndAlso p.Objednane <> p.DodaneCelkom _
                                                                AndAlso p.Objednane <> p.MnozstvoNaVP _
                                                                AndAlso p.SkladKarta.Sklad.SkladHotovychVyrobkov = True)

        ' Each date range applies only when both bounds are set; it compares calendar dates and
        ' includes both ends, so Od = Do keeps that whole day.
        If jsk IsNot Nothing AndAlso jsl IsNot Nothing Then
            xpq = xpq.Where(Function(p) p.DokladODPFV.Datum.Date >= CType(jsk, DateTime).Date AndAlso p.DokladODPFV.Datum.Date <= CType(jsl, DateTime).Date)
        End If

        If jsm IsNot Nothing AndAlso jsn IsNot Nothing Then
            xpq = xpq.Where(Function(p) p.DatumExpedicie.Date >= CType(jsm, DateTime).Date AndAlso p.DatumExpedicie.Date <= CType(jsn, DateTime).Date)
        End If

        ' Warehouse and organization filters apply only when GetCheckedValues returns a list;
        ' items match by the Oid of their warehouse or order organization.
        If jso IsNot Nothing Then
            xpq = xpq.Where(Function(p) jso.Contains(p.SkladKarta.Sklad.Oid))
        End If

        If jsp IsNot Nothing Then
            xpq = xpq.Where(Function(p) jsp.Contains(p.DokladODPFV.Organizacia.Oid))
        End If


        ' This loop runs the query once to preset each item's Vyrobiť quantity to its maximum;
        ' ToList below runs it again to fill the new collection.
        For Each item In xpq
            item.MnozstvoOPF = DajMnozstvo(item)
        Next

        Polozky = New Fw.Data.XPCollectionSun(Uow, GetType(tPolOPF), False)
        Polozky.AddRange(xpq.ToList())
        ' The grid must be rebound first, because InitColumnDizajn looks up its columns by name on
        ' the freshly built view.
        InitPolozky()

        InitColumnDizajn()

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Both the preset quantity in NaplnZoznam and the upper limit in Validacia come from here, so
    ''' an unedited row always passes the quantity check.
    ''' </summary>
    Private Function DajMnozstvo(polozka As tPolOPF) As Decimal
        DajMnozstvo = polozka.PonukatNaVPzOBJ
    End Function

    Private Sub InitPolozky()
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        PanelGridPolozky.InitAsParent(Polozky, Nothing, AplikaciaWin, False, False, Nothing)

        ' Clearing selection after each rebind means rows must be checked again after every
        ' refresh before Generate picks them up.
        PanelGridPolozky.GridView.ClearSelection()
    End Sub

    Private Sub BSearchLookUpEditOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditOrganizacia.EditValueChanged
        ' Clearing the value at the end fires this handler again with Nothing, and it exits here.
        If BSearchLookUpEditOrganizacia.EditValue Is Nothing Then Exit Sub
        Dim item = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.Oid)} = ?", BSearchLookUpEditOrganizacia.EditValue.ToString()))
        If item IsNot Nothing Then
            ' An empty item list is filled by opening and closing the popup, so the chosen
            ' organization can be found and checked.
            If BCheckedComboBoxEditOrganizacie.Properties.Items.Count = 0 Then
                BCheckedComboBoxEditOrganizacie.ShowPopup()
                BCheckedComboBoxEditOrganizacie.ClosePopup()
            End If
            ' Item values are parsed as Guid and compared with the organization's Oid; if no item
            ' matches, nothing is checked.
            Dim vybrany = (From o In BCheckedComboBoxEditOrganizacie.Properties.Items Where Guid.Parse(CType(o, CheckedListBoxItem).Value.ToString) = item.Oid).FirstOrDefault
            If vybrany IsNot Nothing Then
                CType(vybrany, CheckedListBoxItem).CheckState = CheckState.Checked
            End If
        End If
        BSearchLookUpEditOrganizacia.EditValue = Nothing
    End Sub
End Class
End Namespace
