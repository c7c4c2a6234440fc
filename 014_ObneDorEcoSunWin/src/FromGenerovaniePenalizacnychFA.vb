' Lets the user compute late-payment penalties on overdue receivables and generate penalty
' invoices for chosen rows. The user sets penalty parameters, invoice parameters and which
' organizations to include. NapocitajPenale collects matching tSaldo records, has each compute its
' own penalty, and shows those above the thresholds in the upper grid. The lower grid lists the
' tSaldoPenale breakdown of the focused row, taken from the unit of work's unsaved objects.
' Generating passes the checked rows to GeneratorPenalizacnychFA, logs its events to an InfoList
' window, and then recalculates.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class FromGenerovaniePenalizacnychFA
    Inherits ObneDor.Fw.Win.bXtraForm

    Public lDatumVypoctuRozdielu As DateTime
    ''' <summary>
    ''' Replaced on every recalculation, so grid rows, breakdown objects and the generator all share
    ''' whichever unit of work the last calculation created.
    ''' </summary>
    Private _uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Starts empty; the grid only gets rows once NapocitajPenale replaces its data source.
    ''' </summary>
    Private _zoznamFaktur As XPCollectionSun(Of tSaldo)
    Private ReadOnly _stlpecPenaleSumarOrganizacia As DevExpress.XtraGrid.Columns.GridColumn
    Private ReadOnly _stlpecPenaleSumarDatumSplatnosti As DevExpress.XtraGrid.Columns.GridColumn
    Private ReadOnly _stlpecPenaleSumarDatum As DevExpress.XtraGrid.Columns.GridColumn
    Private ReadOnly _stlpecPenaleSumarNapocitanePenale As DevExpress.XtraGrid.Columns.GridColumn
    Private ReadOnly _stlpecPenaleSumarCisloDokladu As DevExpress.XtraGrid.Columns.GridColumn
    Private ReadOnly _stlpecPenaleSumarVariabilnySymbol As DevExpress.XtraGrid.Columns.GridColumn

    Private ReadOnly _stlpecPenaleRozpisKDatumu As DevExpress.XtraGrid.Columns.GridColumn
    Private ReadOnly _stlpecPenaleRozpisPocetDniOmeskanie As DevExpress.XtraGrid.Columns.GridColumn
    Private ReadOnly _stlpecPenaleRozpisPercento As DevExpress.XtraGrid.Columns.GridColumn
    Private ReadOnly _stlpecPenaleRozpisZCiastky As DevExpress.XtraGrid.Columns.GridColumn
    Private ReadOnly _stlpecPenaleRozpisPenale As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Holds the calculation inputs: selected organizations as comma-separated Oids, percentage,
    ''' method, cut-off date, day and amount thresholds.
    ''' </summary>
    Private ReadOnly _dataObjectParamVypoctuPenale As DataObjectParamVypoctuPenale
    ''' <summary>
    ''' Holds the inputs for the generated invoices: document type, currency, non-stock item and the
    ''' three dates checked in ButtonGenerovat_Click.
    ''' </summary>
    Private ReadOnly _dataObjectParamPenalFaktury As DataObjectParamPenalFaktury
    Private lInfoList As InfoList

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)

        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        _uow = New UnitOfWorkEcoSun(AplikaciaData)
        _zoznamFaktur = New XPCollectionSun(Of tSaldo)(_uow, False)

        _dataObjectParamVypoctuPenale = New DataObjectParamVypoctuPenale()
        _dataObjectParamPenalFaktury = New DataObjectParamPenalFaktury()

        ' Column lookups for tSaldo fields; the last one uses the nested path Organizacia.Nazov.
        _stlpecPenaleSumarNapocitanePenale = CType(UPanelGridFaktury.GridView, bGridView).PreverVyrobStlpec("NapocitanePenale")
        _stlpecPenaleSumarDatumSplatnosti = CType(UPanelGridFaktury.GridView, bGridView).PreverVyrobStlpec("DatumSplatnosti")
        _stlpecPenaleSumarDatum = CType(UPanelGridFaktury.GridView, bGridView).PreverVyrobStlpec("Datum")
        _stlpecPenaleSumarVariabilnySymbol = CType(UPanelGridFaktury.GridView, bGridView).PreverVyrobStlpec("VarSymbol")
        _stlpecPenaleSumarCisloDokladu = CType(UPanelGridFaktury.GridView, bGridView).PreverVyrobStlpec("CisloDokladu")
        _stlpecPenaleSumarOrganizacia = CType(UPanelGridFaktury.GridView, bGridView).PreverVyrobStlpec($"{NameOf(tSaldo.Organizacia)}.{NameOf(tOrganizaciaBase.Nazov)}")

        UPanelGridFaktury.NechcemNacitavatPohlady = True
        ' Initialized with the still-empty collection; data arrives later through NapocitajPenale.
        UPanelGridFaktury.InitAsParent(_zoznamFaktur, Nothing, AplikaciaWin, True, False, Nothing)
        ' The button is shown only when the Quavazo flag is set.
        BLayoutControlItemVyberOrgGenerovatPenale.ContentVisible = DirectCast(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Quavazo

        InitBindings()

    End Sub

    Private Sub FromGenerovaniePenalizacnychFA_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Enables checkbox row selection, which ButtonGenerovat_Click reads through
        ' GetSelectedRows.
        UPanelGridFaktury.CheckBoxRowSelect = True
        UPanelGridFaktury.SetSelectionStyle()
        UPanelGridFaktury.GridView.OptionsSelection.CheckBoxSelectorColumnWidth = 30
        NastavMenu()
    End Sub

    ''' <summary>
    ''' Wires every editor to one of the two parameter objects. Lookup sources are read through the
    ''' unit of work that exists at construction.
    ''' </summary>
    Private Sub InitBindings()

        Dim _zoznamFakturacnychOrganizacii = New XPCollection(Of tOrganizacia)(_uow, False)

        ' Offers only organizations that appear on at least one tSaldo, each once, sorted by name
        ' below.
        For Each lOrganizacia In (New XPCollection(Of tSaldo)(_uow)).Select(Function(d) d.Organizacia).Distinct()
            _zoznamFakturacnychOrganizacii.Add(lOrganizacia)
        Next

        'ComboBoxFakturacniPartner
        SpolFun.BindCheckedComboBox(EditVyberOrganizacii, _zoznamFakturacnychOrganizacii.OrderBy(Function(x) x.Nazov), NameOf(tOrganizaciaBase.Nazov), NameOf(tOrganizacia.Oid), NameOf(DataObjectParamVypoctuPenale.VybraneOrganizacie), _dataObjectParamVypoctuPenale)

        'parametre penálových faktur

        SpolFun.BindXpoTextEdit(EditPodmienkyGenerovaniaDniPoSplatnosti, NameOf(DataObjectParamVypoctuPenale.DniPoSplatnosti), _dataObjectParamVypoctuPenale, Nothing, False)
        SpolFun.BindXpoTextEdit(EditPodmienkyGenerovaniaNadPenale, NameOf(DataObjectParamVypoctuPenale.NadVyskuPenale), _dataObjectParamVypoctuPenale, Nothing, False)

        SpolFun.BindXpoTextEdit(EditPercentoPenale, NameOf(DataObjectParamVypoctuPenale.PercentoPenale), _dataObjectParamVypoctuPenale, Nothing, True)
        SpolFun.BindRadioGroupWithEnum(EditDataPreVypocetPenale, GetType(eSposobPenalizacieSaldo), NameOf(DataObjectParamVypoctuPenale.SposobNapoctuPenale), _dataObjectParamVypoctuPenale)
        SpolFun.BindXpoDateEdit(EditHranicnyDatumPenale, NameOf(DataObjectParamVypoctuPenale.DatumPoLehote), _dataObjectParamVypoctuPenale, Date.Now, DataSourceUpdateMode.OnPropertyChanged)

        SpolFun.BindXpoDateEdit(EditParametreFAUctPlenenie, NameOf(DataObjectParamPenalFaktury.DatumUctPlnenia), _dataObjectParamPenalFaktury, Date.Now, DataSourceUpdateMode.OnPropertyChanged)
        SpolFun.BindXpoDateEdit(EditParametreFADanPlenenie, NameOf(DataObjectParamPenalFaktury.DatumDanPlnenia), _dataObjectParamPenalFaktury, Date.Now, DataSourceUpdateMode.OnPropertyChanged)
        SpolFun.BindXpoDateEdit(EditParametreFAVyhotovenie, NameOf(DataObjectParamPenalFaktury.DatumVyhotovenia), _dataObjectParamPenalFaktury, Date.Now, DataSourceUpdateMode.OnPropertyChanged)

        ' Offers only document types whose movement type is VE.
        Dim ViewTypovFaktur As XpViewSun = DataSpolFun.GetView(Of tDokladTyp)(_uow, CriteriaOperator.Parse($"{NameOf(tDokladTyp.TypPohybu)}.{NameOf(tTypPohybu.Tpoh)} = ?", eTpoh.VE), Nothing)
        SpolFun.BindXpoLookupView(EditParametreFATypFaktury, NameOf(tDokladTyp.Kod), ViewTypovFaktur, NameOf(DataObjectParamPenalFaktury.TypFaktury), New String() {NameOf(tDokladTyp.Kod), NameOf(tDokladTyp.Nazov)}, _dataObjectParamPenalFaktury, 0, -1, "EditValueObject")

        Dim ViewMien As XpViewSun = DataSpolFun.GetView(Of tMena)(_uow, Nothing, New SortingCollection(New SortProperty(NameOf(tMena.KodMeny), DevExpress.Xpo.DB.SortingDirection.Ascending)))
        SpolFun.BindXpoLookupView(EditParametreFAMena, NameOf(tMena.KodMeny), ViewMien, NameOf(DataObjectParamPenalFaktury.Mena), New String() {NameOf(tMena.KodMeny), NameOf(tMena.Nazov)}, _dataObjectParamPenalFaktury, 0, -1, "EditValueObject")

        Dim ViewNeskladovychPoloziek As XpViewSun
        ' Offers only cards whose catalog character is non-stock. They are shown by catalog
        ' number/name and by store.
        ViewNeskladovychPoloziek = DataSpolFun.GetView(Of tKarta)(_uow, CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Charakter)} = ?", eCharakterKarty.Neskladová), Nothing)
        SpolFun.BindXpoLookupView(EditParametreFANeskladovaPolozka, String.Join(".", NameOf(tKarta.Katalog), NameOf(tKatalog.CisloNazov)), ViewNeskladovychPoloziek, NameOf(DataObjectParamPenalFaktury.NeskladovaPolozka),
           New String() {(String.Join(".", NameOf(tKarta.Katalog), NameOf(tKatalog.CisloNazov))), (String.Join(".", NameOf(tKarta.Sklad), NameOf(tSklad.CisloNazov)))},
            _dataObjectParamPenalFaktury, 0, -1, "EditValueObject")

    End Sub

    'Handle mj. prepocitanie penálov
    Private Sub ButtonNapocitatPenale_Click(sender As Object, e As EventArgs) Handles ButtonNapocitatPenale.Click

        ' A zero rate is rejected before any calculation runs.
        If _dataObjectParamVypoctuPenale.PercentoPenale = 0 Then
            Info.Oznam("Sadzba penálov v % nesmie byť 0.")
            Exit Sub
        End If

        NapocitajPenale()

    End Sub

    Private Sub ButtonGenerovat_Click(sender As Object, e As EventArgs) Handles ButtonGenerovat.Click

        Dim lZoznamChyb As New List(Of String)

        ' All checks run first and are reported together, so the user sees every problem at once.
        If _dataObjectParamPenalFaktury.TypFaktury Is Nothing Then lZoznamChyb.Add("Typ faktúry nesmie byť prázdny.")
        If _dataObjectParamPenalFaktury.Mena Is Nothing Then lZoznamChyb.Add("Mena nesmie byť prázdna.")
        If _dataObjectParamPenalFaktury.NeskladovaPolozka Is Nothing Then lZoznamChyb.Add("Neskladová položka nesmie byť prázdna.")

        'datumy ak kalendarny rok
        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            If AplikaciaData.RokAkoInt <> _dataObjectParamPenalFaktury.DatumUctPlnenia.Year OrElse Not (_dataObjectParamPenalFaktury.DatumUctPlnenia.Year = _dataObjectParamPenalFaktury.DatumDanPlnenia.Year) Then
                lZoznamChyb.Add($"Roky sa musia zhodovať (daňové plnenie, účtovné plnenie, rok v ktorom bola otvorená tabuľka norritec - podľa roku v pravo hore v Ecosune).")
            End If
        ElseIf Not AplikaciaData.ROT.AppRok.ObsahujeDatum(_dataObjectParamPenalFaktury.DatumUctPlnenia) OrElse Not AplikaciaData.ROT.AppRok.ObsahujeDatum(_dataObjectParamPenalFaktury.DatumDanPlnenia) Then
            lZoznamChyb.Add($"Dátum daňového aj účtovného plnenia musí patriť do účtovného roka {AplikaciaData.Rok}.")
        End If

        If lZoznamChyb.Count > 0 Then
            Info.Zakaz(lZoznamChyb.ToArray)
            Exit Sub
        End If

        Dim zoznamFakturNaGenerovanie = New XPCollectionSun(Of tSaldo)(_uow, False)

        ' Rows come from the current _uow, because the grid was filled by the last
        ' NapocitajPenale. The generator below is given that same unit of work.
        For Each selectionIndex In UPanelGridFaktury.GridView.GetSelectedRows

            zoznamFakturNaGenerovanie.Add(DirectCast(UPanelGridFaktury.GridView.GetRow(selectionIndex), tSaldo))

        Next

        If zoznamFakturNaGenerovanie.Count > 0 Then

            ' The log window is closed and recreated, so it shows only this run's messages.
            If lInfoList IsNot Nothing Then
                lInfoList.CloseWindow()
                lInfoList = Nothing
            End If

            If lInfoList Is Nothing Then
                lInfoList = New InfoList(AplikaciaWin)
                lInfoList.ShowWindow()
            End If

            ' Assigning the WithEvents field attaches PridajInfoRiadok. The window above must
            ' already exist, because that handler writes into it.
            lGeneratorPenalizacnychFA = New GeneratorPenalizacnychFA(_uow, _dataObjectParamPenalFaktury, zoznamFakturNaGenerovanie)
            lGeneratorPenalizacnychFA.Generate()

            ' Recalculating rebuilds the list with a new unit of work after generation.
            NapocitajPenale()
        Else
            Info.Oznam("Nemáte označený žiadny záznam.")
        End If

    End Sub

    Private Sub ButtonZrusit_Click(sender As Object, e As EventArgs) Handles ButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the upper grid and then the breakdown of the focused row.
    ''' </summary>
    Private Sub NapocitajPenale()

        ' The breakdown is read from the objects this unit of work would save. A fresh one starts
        ' each calculation without objects from an earlier run.
        _uow = New UnitOfWorkEcoSun(AplikaciaData)

        Dim zoznamFaktur = New XPCollectionSun(Of tSaldo)(_uow, False)
        Me.Cursor = Cursors.WaitCursor

        For Each lSaldo In DajZoznamSaldoPenale()

            ' Each record computes its penalty from the rate, the method and the cut-off date; its
            ' NapocitanePenale and Omeskanie are read afterwards.
            lSaldo.NapocitajPenale(_dataObjectParamVypoctuPenale.PercentoPenale, _dataObjectParamVypoctuPenale.SposobNapoctuPenale, _dataObjectParamVypoctuPenale.DatumPoLehote)

            ' Both thresholds are inclusive. With NadVyskuPenale 5 and DniPoSplatnosti 30, a
            ' penalty of 6.20 at 45 days is kept, 4.80 at 45 days is dropped, and 6.20 at 10 days
            ' is dropped.
            If lSaldo.NapocitanePenale >= _dataObjectParamVypoctuPenale.NadVyskuPenale AndAlso lSaldo.Omeskanie >= _dataObjectParamVypoctuPenale.DniPoSplatnosti Then zoznamFaktur.Add(lSaldo)

        Next
        Me.Cursor = Cursors.Default

        _zoznamFaktur = zoznamFaktur

        UPanelGridFaktury.GridControl.DataSource = _zoznamFaktur

        UPanelGridFaktury.RefreshGrid()

        ' With no rows there is no focused record, so the breakdown is cleared instead of queried.
        If _zoznamFaktur.Count = 0 Then
            GridRozpisPenale.DataSource = Nothing
        Else
            GridRozpisPenale.DataSource = DajDataScourceRozpisPenale()
        End If

        GridRozpisPenale.Refresh()

    End Sub

    Private Sub NastavMenu()
        ' Pre-selects the EUR currency when such a record exists; otherwise the currency stays
        ' empty until the user chooses one.
        Dim mena As tMena = _uow.FindObject(Of tMena)(CriteriaOperator.Parse($"{NameOf(tMena.KodMeny)} = ?", "EUR"))
        If mena IsNot Nothing Then _dataObjectParamPenalFaktury.Mena = mena
    End Sub

    ''' <summary>
    ''' Returns every organization referenced by any tSaldo, without duplicates.
    ''' </summary>
    Private Function DajFakturacneOrganizacie() As XPCollection(Of tOrganizacia)

        Dim lZoznam = New XPCollection(Of tOrganizacia)(_uow, False)

        For Each lOrganizacia In (New XPCollection(Of tSaldo)(_uow)).Select(Function(d) d.Organizacia).Distinct()
            lZoznam.Add(lOrganizacia)
        Next

        Return lZoznam

    End Function

    ''' <summary>
    ''' Chooses the organizations to include, then returns their prescription records eligible for
    ''' penalties.
    ''' </summary>
    Private Function DajZoznamSaldoPenale() As XPCollectionSun(Of tSaldo)

        Dim zoznamSaldoPenale = New XPCollectionSun(Of tSaldo)(_uow, False)
        Dim zoznamTuv = New XPCollection(Of tOrganizacia)(_uow, False)

        Dim list As New List(Of Guid)

        ' A blank selection means all organizations that have receivables.
        If String.IsNullOrEmpty(_dataObjectParamVypoctuPenale.VybraneOrganizacie) Then

            zoznamTuv = DajFakturacneOrganizacie()

        Else

            Dim parts() As String = _dataObjectParamVypoctuPenale.VybraneOrganizacie.Split(","c) 'Split zoznam by comma

            For Each part As String In parts
                ' A part that is not a GUID makes Guid.Parse throw, so the string must hold only
                ' comma-separated Oids.
                list.Add(Guid.Parse(part)) ' Append splitted Guid to List 
            Next

            ' Loads organizations in batches of 2000 Oids, and stops at the first empty batch
            ' rather than at the large upper bound. For 4500 Oids, batches 1–3 take 2000, 2000 and
            ' 500, and batch 4 is empty and exits.
            For i = 1 To 10000000

                Dim lTempZoznam As List(Of Guid) = list.Select(Function(o) o).Skip((i - 1) * 2000).Take(2000).ToList

                If lTempZoznam.Count = 0 Then Exit For 'ak vsetci uz spracovani tak koncime

                Dim zoznamOrg = From o In _uow.Query(Of tOrganizacia)()
                                Where lTempZoznam.Contains(o.Oid)
                                Select o

                zoznamTuv.AddRange(zoznamOrg.ToList)

            Next

        End If

        ' Keeps only prescriptions with a positive amount that fell due before the cut-off date,
        ' for the chosen organizations.
        For Each lSaldo In (From s In _uow.Query(Of tSaldo)() Where s.Typ = eTypNorritec.Predpis AndAlso zoznamTuv.Contains(s.Organizacia) AndAlso s.Predpis > 0 AndAlso s.DatumSplatnosti < _dataObjectParamVypoctuPenale.DatumPoLehote)

            ' Records flagged as exempt, or that are themselves penalty records, are excluded.
            If Not lSaldo.NepocitatPenale AndAlso Not lSaldo.PenalizacneSaldo Then zoznamSaldoPenale.Add(lSaldo)

        Next

        Return zoznamSaldoPenale

    End Function

    ''' <summary>
    ''' Runs when the panel signals a new focused row, so the lower grid follows the selection.
    ''' </summary>
    Private Sub ZobrazRozpisPenale() Handles UPanelGridFaktury.ZobrazRozpisPenale

        Me.GridRozpisPenale.DataSource = DajDataScourceRozpisPenale()
        GridRozpisPenale.Refresh()

    End Sub

    ''' <summary>
    ''' Scans the unit of work's pending objects for penalty lines. Lines are kept if their source
    ''' is the very instance focused in the grid and their penalty is nonzero.
    ''' </summary>
    Private Function DajDataScourceRozpisPenale() As XPCollectionSun(Of tSaldoPenale)

        Dim zoznamSaldoPenale = New XPCollectionSun(Of tSaldoPenale)(_uow, False)

        For Each lObjec In _uow.GetObjectsToSave()

            If TypeOf lObjec Is tSaldoPenale Then

                Dim lSaldoPenale = DirectCast(lObjec, tSaldoPenale)

                If Not lSaldoPenale.Penale = 0 AndAlso lSaldoPenale.ZdrojoveSaldo Is DirectCast(UPanelGridFaktury.FocusedObject, tSaldo) Then zoznamSaldoPenale.Add(lSaldoPenale)

            End If

        Next

        Return zoznamSaldoPenale

    End Function

    ''' <summary>
    ''' All four generator events feed this one handler, which appends a line to the log window
    ''' opened in ButtonGenerovat_Click.
    ''' </summary>
    Private Sub PridajInfoRiadok(lText As String, lInfo As String, lInfoImage As EnumObrazok) Handles lGeneratorPenalizacnychFA.OnPenaltyInvoiceCreation, lGeneratorPenalizacnychFA.OnPenaltyInvoiceItemCreation, lGeneratorPenalizacnychFA.AfterPenaltyInvoiceItemCreation, lGeneratorPenalizacnychFA.AfterPenaltyInvoiceCreation
        lInfoList.PridajRiadok(lText, lInfo, lInfoImage)
    End Sub

    Private WithEvents lGeneratorPenalizacnychFA As GeneratorPenalizacnychFA

    ''' <summary>
    ''' Replaces any manual choice with every organization flagged GenerovatPenale. They are joined
    ''' with commas in the format DajZoznamSaldoPenale splits.
    ''' </summary>
    Private Sub BSimpleButtonVyberOrgGenerovatPenale_Click_1(sender As Object, e As EventArgs) Handles BSimpleButtonVyberOrgGenerovatPenale.Click

        Dim lZoznamTuv As List(Of String) = (New XPCollection(Of tOrganizacia)(_uow, CriteriaOperator.Parse("GenerovatPenale = ?", True))).Select(Function(c) c.Oid.ToString).ToList

        _dataObjectParamVypoctuPenale.VybraneOrganizacie = String.Join(",", lZoznamTuv)

        ' Pushing the same string into the editor makes the checked combo show the new selection.
        EditVyberOrganizacii.EditValue = _dataObjectParamVypoctuPenale.VybraneOrganizacie

    End Sub

End Class
