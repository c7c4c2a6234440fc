Option Compare Text

Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet

Namespace Global.ObneDor.SelneRix.Win
''' <summary>
''' Dialog that counts the daily spots per screen. It writes one sheet for LED and one for LCD, with
''' a row per day, client and campaign.
''' </summary>
Public Class EditVypocetSpotov

#Region " Private "

    Private MozemCommit As Boolean                      'môžem spraviť commit, flag sa nastaví v konštruktore
    Private VolanyPanel As uPanelGridMedialneVysielanie  'kvôli commit
    Private EditCollection As XPCollectionSun           'kvôli rýchlemu refreshu panelu
    Private EditObject As XPObjectObneDor               'editovaný, alebo pridaný objekt
    Private datumOd As Date
    Private datumDo As Date
    ''' <summary>
    ''' XPO queries against EditUnitOfWork. They are recreated before each rebinding.
    ''' </summary>
    Private dcx_Organizacie As DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tOrganizacia)
    Private dcx_Pripady As DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tPripad)
    Private lOrganizacie As Object = Nothing
    Private lPripady As Object = Nothing
    Private ParentObject As ObneDor.EcoSun.Data.tPripad
    Private EditUnitOfWork As ObneDor.EcoSun.Data.UnitOfWorkEcoSun
#End Region

#Region " Public "

    ''' <summary>
    ''' This constructor sets no unit of work or panel and does not run InitProperties.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' lVolanyPanel must not be Nothing, because its Uow is read right away. lParentObject must be
    ''' a tPripad or Nothing, since the assignment narrows it at run time.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin,
                   ByVal lParentObject As XPObjectObneDor,
                   ByVal lMozemCommit As Boolean,
                   ByVal lVolanyPanel As uPanelGridMedialneVysielanie)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ParentObject = lParentObject
        MozemCommit = lMozemCommit
        VolanyPanel = lVolanyPanel
        EditCollection = New XPCollectionSun(VolanyPanel.Uow, GetType(tVypocetSpotu), False)
        InitProperties()
    End Sub

#End Region

#Region " Private "

    ''' <summary>
    ''' Order matters. The list boxes are filled first, then the default range is set, then clients
    ''' are loaded, then campaigns. No client item is checked yet, so the campaign list holds only
    ''' the single empty item.
    ''' </summary>
    Private Sub InitProperties()
        Dim EditObjectObj As Object
        Dim criteriaGrid As CriteriaOperator = Nothing
        Dim KategoriaObj As Object

        EditUnitOfWork = VolanyPanel.Uow
        ' Takes any existing tVypocetSpotu in the unit of work. Otherwise a new one is created
        ' there, so EditObject is never Nothing below.
        EditObjectObj = EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tVypocetSpotu)(Nothing)
        EditObject = EditObjectObj
        If EditObject Is Nothing Then EditObject = New ObneDor.EcoSun.Data.tVypocetSpotu(EditUnitOfWork)
        If EditObject IsNot Nothing Then
            KategoriaObj = EditUnitOfWork.FindObject(GetType(ObneDor.EcoSun.Data.tKategoriaZariadenia), CriteriaOperator.Parse("Nazov = ?", "LED"))
            criteriaGrid = CriteriaOperator.Parse("Kategoria = ?", KategoriaObj)
            NaplnListBox(EditObject, GetType(ObneDor.EcoSun.Data.tZariadenie), "Nazov", "Umiestnenie", "LED", criteriaGrid, BListBoxLED)

            KategoriaObj = EditUnitOfWork.FindObject(GetType(ObneDor.EcoSun.Data.tKategoriaZariadenia), CriteriaOperator.Parse("Nazov = ?", "LCD"))
            criteriaGrid = CriteriaOperator.Parse("Kategoria = ?", KategoriaObj)
            NaplnListBox(EditObject, GetType(ObneDor.EcoSun.Data.tZariadenie), "Nazov", "Umiestnenie", "LCD", criteriaGrid, BListBoxLCD)
        End If

        ' Defaults to the whole previous calendar month. Run on any day of month M, this is day 1
        ' of month M-1.
        datumOd = New Date(DateAndTime.Now.Year, DateAndTime.Now.Month, 1).AddMonths(-1)
        BDateEditDatumOd.EditValue = datumOd

        datumDo = New Date(DateAndTime.Now.Year, DateAndTime.Now.Month, 1)
        ' Day 1 of month M minus one day is the last day of month M-1, whether that is the 28th,
        ' 29th, 30th or 31st.
        datumDo = datumDo.AddDays(-1)
        BDateEditDatumDo.EditValue = datumDo

        dcx_Organizacie = New DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tOrganizacia)(EditUnitOfWork)
        dcx_Pripady = New DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tPripad)(EditUnitOfWork)

        ' Keeps only clients whose cases open after the day before datumOd and close before the
        ' day after datumDo. For dates without a time part, that is cases lying wholly inside the
        ' range. ToList runs the database query here. Sorting then happens in memory on the
        ' distinct names.
        lOrganizacie = (From a In dcx_Organizacie
                        Join c In dcx_Pripady
                            On a Equals c.Organizacia
                        Where c.DatumOtvorenia > datumOd.AddDays(-1) _
                        AndAlso c.DatumUzavretia < datumDo.AddDays(1)
                        Select a.Nazov).
                            Distinct().
                            ToList.
                            OrderBy(Function(b) b).
                            Select(Function(b) b)


        For Each polozka As Object In lOrganizacie
            BCheckedComboBoxEditKlient.Properties.Items.Add(polozka)
        Next

        ' Keeps the combo from having no items when no client matches.
        If BCheckedComboBoxEditKlient.Properties.Items.Count = 0 Then
            BCheckedComboBoxEditKlient.Properties.Items.Add(String.Empty)
        End If

        Dim lZoznamOrganizacii As List(Of String) = New List(Of String)
        lZoznamOrganizacii = DajZoznamOrganizacii()

        ' A client name that matches no checked item is excluded. With no client checked, the list
        ' is empty and no campaign matches.
        lPripady = (From a In dcx_Pripady
                        Where lZoznamOrganizacii.Contains(a.Organizacia.Nazov) _
                        AndAlso a.DatumOtvorenia > datumOd.AddDays(-1) _
                        AndAlso a.DatumUzavretia < datumDo.AddDays(1)
                    Select a.Popis).
                            Distinct().
                            ToList.
                            OrderBy(Function(b) b).
                            Select(Function(b) b)

        For Each polozka As Object In lPripady
            BCheckedComboBoxEditKampan.Properties.Items.Add(polozka)
        Next

        ' Keeps the combo from having no items when no campaign matches.
        If BCheckedComboBoxEditKampan.Properties.Items.Count = 0 Then
            BCheckedComboBoxEditKampan.Properties.Items.Add(String.Empty)
        End If

    End Sub

    ''' <summary>
    ''' Loads the devices matching the criteria into a checked list, sorted by zobrazovaciStlpec1.
    ''' Each entry shows the name followed by the location description.
    ''' </summary>
    Private Sub NaplnListBox(ByVal XpObj As ObneDor.EcoSun.Data.tVypocetSpotu,
                             ByVal Typclasu As System.Type,
                             ByVal zobrazovaciStlpec1 As String, ByVal zobrazovaciStlpec2 As String, ByVal typ As String,
                             ByVal lCriteriaOperatorParse As CriteriaOperator,
                             ByVal lBASPxListBox1 As DevExpress.XtraEditors.CheckedListBoxControl)
        Dim lDataTable As New System.Data.DataTable
        Dim UmiestnenieObj As Object
        Dim zaznam As String = String.Empty
        Dim lUmiestnenie As String = String.Empty

        lDataTable.Columns.Add(New System.Data.DataColumn("id", Type.GetType("System.String")))
        lDataTable.Columns.Add(New System.Data.DataColumn("name", Type.GetType("System.String")))
        lDataTable.Columns.Add(New System.Data.DataColumn("selected", Type.GetType("System.String")))

        Dim lCollection As New XPCollectionSun(EditUnitOfWork, Typclasu, lCriteriaOperatorParse, New SortProperty() {})
        Dim lSortingCollection1 As SortingCollection = New SortingCollection
        lSortingCollection1.Add(New SortProperty(zobrazovaciStlpec1, DevExpress.Xpo.DB.SortingDirection.Ascending))
        lCollection.Sorting.Add(lSortingCollection1)

        ' lPrveOznaceneIF stays False, so every row gets an empty "selected" flag and all boxes
        ' start unchecked.
        Dim lPrveOznaceneIF As Boolean = False

        For Each lObjekt As XPObjectObneDor In lCollection
            ' Every device needs a non-null value in zobrazovaciStlpec1, or ToString throws.
            zaznam = lObjekt.GetMemberValue(zobrazovaciStlpec1).ToString
            If lObjekt.GetMemberValue(zobrazovaciStlpec2) IsNot Nothing Then
                UmiestnenieObj = lObjekt.GetMemberValue(zobrazovaciStlpec2)
                ' The member value is matched against tUmiestnenie.Oid. If nothing matches, the
                ' entry shows the name alone, without a location.
                UmiestnenieObj = EditUnitOfWork.FindObject(GetType(ObneDor.EcoSun.Data.tUmiestnenie), CriteriaOperator.Parse("Oid = ?", UmiestnenieObj))
                If UmiestnenieObj IsNot Nothing Then
                    lUmiestnenie = CType(UmiestnenieObj, ObneDor.EcoSun.Data.tUmiestnenie).Popis
                    ' For example, name "A1" with location description "Hall" is shown as "A1
                    ' Hall".
                    zaznam = String.Format("{0} {1}", zaznam, lUmiestnenie)
                End If
            End If

            ' The Oid is stored as a string in the "id" column. Later lookups pass that string
            ' back into "Oid = ?".
            lDataTable.Rows.Add(lObjekt.Oid, zaznam, IIf(lPrveOznaceneIF, "X", String.Empty).ToString)
        Next

        lBASPxListBox1.HotTrackSelectMode = DevExpress.XtraEditors.HotTrackSelectMode.SelectItemOnHotTrackEx
        lBASPxListBox1.MultiColumn = True
        lBASPxListBox1.SelectionMode = SelectionMode.MultiExtended
        lBASPxListBox1.DisplayMember = "name"
        lBASPxListBox1.ValueMember = "id"
        lBASPxListBox1.DataSource = lDataTable

        ' Default select items
        If lBASPxListBox1.DataSource IsNot Nothing Then
            Dim rows As System.Data.DataRowView
            Dim row As Integer = 0
            While lBASPxListBox1.GetItem(row) IsNot Nothing
                rows = CType(lBASPxListBox1.GetItem(row), DataRowView)
                If Not rows.Row.ItemArray(2).ToString.Equals("X") Then
                    lBASPxListBox1.SetItemCheckState(row, CheckState.Unchecked)
                Else
                    lBASPxListBox1.SetItemCheckState(row, CheckState.Checked)
                End If
                row = row + 1
            End While
        End If
    End Sub

    ''' <summary>
    ''' Returns the values of the checked client items. CheckState is converted to Boolean, so both
    ''' Checked and Indeterminate are included.
    ''' </summary>
    Private Function DajZoznamOrganizacii() As List(Of String)
        Dim lOrganizacie As List(Of String) = New List(Of String)

        For Each polozka In BCheckedComboBoxEditKlient.Properties.Items
            If polozka.CheckState Then
                lOrganizacie.Add(polozka.Value.ToString)
            End If
        Next

        Return lOrganizacie
    End Function

    ''' <summary>
    ''' Afterwards datumOd and datumDo hold the widened bounds, one day outside the picked dates,
    ''' not the dates themselves. BindovaniePripadovPodlaOrganizacii reads these fields and
    ''' subtracts or adds another day. The click handler re-reads both editors before it builds the
    ''' workbook.
    ''' </summary>
    Private Sub BindovanieOrganizaciiPodlaDatumu()
        datumOd = CDate(BDateEditDatumOd.EditValue).AddDays(-1)
        datumDo = CDate(BDateEditDatumDo.EditValue).AddDays(1)

        dcx_Organizacie = New DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tOrganizacia)(EditUnitOfWork)
        dcx_Pripady = New DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tPripad)(EditUnitOfWork)

        ' Clearing the items drops the user's client checks.
        BCheckedComboBoxEditKlient.Properties.Items.Clear()

        lOrganizacie = (From a In dcx_Organizacie
                        Join c In dcx_Pripady
                            On a Equals c.Organizacia
                        Where c.DatumOtvorenia > datumOd _
                        AndAlso c.DatumUzavretia < datumDo
                        Select a.Nazov).
                            Distinct().
                            ToList.
                            OrderBy(Function(b) b).
                            Select(Function(b) b)

        For Each polozka As Object In lOrganizacie
            BCheckedComboBoxEditKlient.Properties.Items.Add(polozka)
        Next

        If BCheckedComboBoxEditKlient.Properties.Items.Count = 0 Then
            BCheckedComboBoxEditKlient.Properties.Items.Add(String.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Ignores changes made while the constructor sets the default dates, until Me.Loaded is set.
    ''' </summary>
    Private Sub BDateEditDatumOd_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditDatumOd.EditValueChanged
        If Me.Loaded Then
            BindovanieOrganizaciiPodlaDatumu()
        End If
    End Sub

    Private Sub BDateEditDatumDo_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditDatumDo.EditValueChanged
        If Me.Loaded Then
            BindovanieOrganizaciiPodlaDatumu()
        End If
    End Sub

    Private Sub BindovaniePripadovPodlaOrganizacii()
        Dim lOrganizacie As List(Of String) = New List(Of String)
        lOrganizacie = DajZoznamOrganizacii()


        dcx_Pripady = New DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tPripad)(EditUnitOfWork)

        BCheckedComboBoxEditKampan.Properties.Items.Clear()

        lPripady = (From a In dcx_Pripady
                        Where lOrganizacie.Contains(a.Organizacia.Nazov) _
                        AndAlso a.DatumOtvorenia > datumOd.AddDays(-1) _
                        AndAlso a.DatumUzavretia < datumDo.AddDays(1)
                    Select a.Popis).
                            Distinct().
                            ToList.
                            OrderBy(Function(b) b).
                            Select(Function(b) b)

        For Each polozka As Object In lPripady
            BCheckedComboBoxEditKampan.Properties.Items.Add(polozka)
        Next

        If BCheckedComboBoxEditKampan.Properties.Items.Count = 0 Then
            BCheckedComboBoxEditKampan.Properties.Items.Add(String.Empty)
        End If

    End Sub

    ''' <summary>
    ''' Rebuilding the campaign list drops any campaign checks already made.
    ''' </summary>
    Private Sub BCheckedComboBoxEditKlient_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckedComboBoxEditKlient.EditValueChanged
        If Me.Loaded Then
            BindovaniePripadovPodlaOrganizacii()
        End If
    End Sub

    ''' <summary>
    ''' Fills data rows from row 1 down, below the header row. Screen counts start at column 3, and
    ''' the last column holds the per-row total.
    ''' </summary>
    Private Sub VypocetSpotovPodlaTypuObrazovky(ByRef worksheet1 As Worksheet, ByVal pocDniVysielania As Integer, ByVal BListBoxObrazovka As bCheckedListBoxControl)
        Dim OrganizaciaObj As Object
        Dim Organizacia As tOrganizacia
        Dim PripadObj As Object
        Dim Pripad As tPripad
        Dim enumItemClick1 As System.Collections.IEnumerator
        Dim zariadenieObj As Object
        Dim zariadenie As tZariadenie
        Dim lindexStlpca As Integer = 0
        Dim zariadenieOid As Object
        Dim lSuvisiaceCollection As New XPCollectionSun(Of tSuvisiaceZariadenie)
        Dim lDlzkaSpotu As Decimal
        Dim lKategoriaDecimal As Decimal
        Dim lDatum As Date
        Dim lVysielanie As Decimal
        Dim lSpotyPocet As Integer
        Dim lSucetVysielaniSpolu As Integer
        Dim lindexRiadka As Integer = 0

        ' The tall, wrapped first row makes room for long screen names in the headers.
        Dim row0 As CellRange = worksheet1("1:1")
        row0.FillColor = Color.Beige
        row0.Font.Bold = True
        row0.RowHeight = 200
        row0.Alignment.WrapText = True
        row0.Alignment.Horizontal = SpreadsheetHorizontalAlignment.Center
        row0.Alignment.Vertical = SpreadsheetVerticalAlignment.Center

        lindexRiadka = lindexRiadka + 1

        ' The loop is inclusive at both ends. A range from the 1st to the 3rd gives a DateDiff of
        ' 2 and runs for 3 days.
        For lIndexDay = 0 To pocDniVysielania
            lDatum = datumOd.AddDays(lIndexDay)

            For Each OrganizaciaObj In BCheckedComboBoxEditKlient.Properties.Items
                ' Empty combo text means nothing is checked, and then every item is processed.
                ' CheckState is read late-bound and converted to Boolean, so Indeterminate also
                ' counts as checked.
                If BCheckedComboBoxEditKlient.Text = String.Empty OrElse (BCheckedComboBoxEditKlient.Properties.Items.Count > 0 AndAlso OrganizaciaObj.CheckState) Then

                    OrganizaciaObj = EditUnitOfWork.FindObject(GetType(ObneDor.EcoSun.Data.tOrganizacia), CriteriaOperator.Parse("Nazov = ?", OrganizaciaObj.Value.ToString))
                    Organizacia = CType(OrganizaciaObj, tOrganizacia)

                    For Each PripadObj In BCheckedComboBoxEditKampan.Properties.Items

                        If BCheckedComboBoxEditKampan.Text = String.Empty OrElse (BCheckedComboBoxEditKampan.Properties.Items.Count > 0 AndAlso PripadObj.CheckState) Then
                            ' Campaigns are looked up by client and description together. The same
                            ' description under two clients gives separate rows.
                            PripadObj = EditUnitOfWork.FindObject(GetType(ObneDor.EcoSun.Data.tPripad), CriteriaOperator.Parse("Organizacia = ? And Popis = ?", Organizacia, PripadObj.Value.ToString))
                            If PripadObj IsNot Nothing Then
                                Pripad = CType(PripadObj, tPripad)
                                lSucetVysielaniSpolu = 0
                                lindexStlpca = 0
                                enumItemClick1 = BListBoxObrazovka.CheckedItems.GetEnumerator()
                                While enumItemClick1.MoveNext()
                                    Dim row As System.Data.DataRowView = CType(enumItemClick1.Current(), System.Data.DataRowView)

                                    zariadenieOid = row(0)
                                    zariadenieObj = EditUnitOfWork.FindObject(GetType(ObneDor.EcoSun.Data.tZariadenie), CriteriaOperator.Parse("Oid = ?", zariadenieOid.ToString))
                                    If zariadenieObj IsNot Nothing Then
                                        zariadenie = CType(zariadenieObj, tZariadenie)
                                        'Spočíta dĺžku spotov
                                        lDlzkaSpotu = 0
                                        lVysielanie = 0
                                        lSpotyPocet = 0

                                        ' Links are matched by the campaign description and
                                        ' client, not by the case object, so every case of this
                                        ' client with the same Popis that is open on lDatum
                                        ' counts. Both ends of the case period are inclusive.
                                        lSuvisiaceCollection = New XPCollectionSun(Of tSuvisiaceZariadenie)(EditUnitOfWork,
                                            CriteriaOperator.Parse("Zariadenie.Oid = ? AND Pripad.Organizacia = ? AND Pripad.Popis = ? AND Pripad.DatumOtvorenia <= ? AND Pripad.DatumUzavretia >= ?",
                                            zariadenie.Oid, Organizacia, Pripad.Popis, lDatum, lDatum),
                                            New SortProperty() {})

                                        For Each lSuvisiaceZariadenie As tSuvisiaceZariadenie In lSuvisiaceCollection
                                            ' A DlzkaSpotu that is missing or not numeric counts
                                            ' as 0.
                                            If lSuvisiaceZariadenie.Pripad.GetMemberValue("DlzkaSpotu") IsNot Nothing Then
                                                If IsNumeric(lSuvisiaceZariadenie.Pripad.GetMemberValue("DlzkaSpotu")) Then
                                                    lDlzkaSpotu = CDec(lSuvisiaceZariadenie.Pripad.GetMemberValue("DlzkaSpotu"))
                                                Else
                                                    lDlzkaSpotu = 0
                                                End If
                                            Else
                                                lDlzkaSpotu = 0
                                            End If
                                            ' A numeric category name is used as a multiplier. Any
                                            ' other name, or no category at all, counts as 1.
                                            If lSuvisiaceZariadenie.Pripad.Kategoria IsNot Nothing AndAlso
                                                lSuvisiaceZariadenie.Pripad.Kategoria.Nazov IsNot Nothing AndAlso
                                                IsNumeric(lSuvisiaceZariadenie.Pripad.Kategoria.Nazov) Then
                                                lKategoriaDecimal = CDec(lSuvisiaceZariadenie.Pripad.Kategoria.Nazov)
                                            Else
                                                lKategoriaDecimal = 1
                                            End If
                                            lVysielanie = lVysielanie + lDlzkaSpotu * lKategoriaDecimal
                                            ' Each matching link adds the multiplier times 160 to
                                            ' the spot count. For example, category "2" gives 320
                                            ' per link. Convert.ToInt32 rounds half to even, so
                                            ' 2.5 counts as 2 and gives 320.
                                            lSpotyPocet = lSpotyPocet + Convert.ToInt32(lKategoriaDecimal) * 160
                                        Next
                                    End If

                                    ' Screens with no spots on that day keep an empty cell instead
                                    ' of 0.
                                    If lSpotyPocet > 0 Then
                                        worksheet1(lindexRiadka, 3 + lindexStlpca).Value = lSpotyPocet
                                        lSucetVysielaniSpolu = lSucetVysielaniSpolu + lSpotyPocet
                                    End If

                                    lindexStlpca = lindexStlpca + 1
                                End While

                                ' A row is written, and the row index advanced, only when the
                                ' total across screens is above zero. Days without spots therefore
                                ' leave no blank rows.
                                If lSucetVysielaniSpolu > 0 Then
                                    worksheet1(lindexRiadka, 0).Value = lDatum.ToString("dd.MM.yyyy")
                                    worksheet1(lindexRiadka, 1).Value = Organizacia.Nazov
                                    worksheet1(lindexRiadka, 2).Value = Pripad.Popis
                                    ' The total goes in the column after the last checked screen.
                                    ' That matches the header at 3 + pocObrazloviek when every
                                    ' checked device is found.
                                    worksheet1(lindexRiadka, 3 + lindexStlpca).Value = lSucetVysielaniSpolu
                                    lindexRiadka = lindexRiadka + 1
                                End If
                            End If
                        End If
                    Next
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Validates the range and screen choice, builds both sheets, saves the workbook and offers to
    ''' open it.
    ''' </summary>
    Private Sub BSimpleButtonZobrazitVypocetSpotov_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZobrazitVypocetSpotov.Click
        Dim zariadenieObj As Object
        Dim zariadenieOid As Object
        Dim zariadenie As tZariadenie
        Dim row As System.Data.DataRowView
        Dim pocObrazloviek As Integer = 0
        Dim lList As List(Of String) = New List(Of String)
        Dim vysledneZaradenie As String = String.Empty
        Dim vysledneUmiestnenieLCD As String = String.Empty
        Dim stlpceMesiace As String = String.Empty
        Dim enumItemClick As System.Collections.IEnumerator
        Dim enumItemClick1 As System.Collections.IEnumerator
        Dim lCountOrganizacia As Integer
        Dim lCountPripad As Integer
        Dim lDateitem As Date
        Dim i As Integer
        Dim lMesiac As String

        datumOd = CDate(BDateEditDatumOd.EditValue)
        datumDo = CDate(BDateEditDatumDo.EditValue)

        ' CDate of an empty editor value gives the default Date, which equals Nothing, so a
        ' missing date is caught here.
        If datumOd = Nothing Then
            Info.Vystraha(My.Resources.Pro_EditPracaPoDnoch_ZadajteDatumOd)
            Exit Sub
        End If

        If datumDo = Nothing Then
            Info.Vystraha(My.Resources.Pro_EditPracaPoDnoch_ZadajteDatumDo)
            Exit Sub
        End If

        If datumOd > datumDo Then
            Info.Vystraha(My.Resources.Pro_EditPracaPoDnoch_DatumOdMusiBytMensiAleboRovnyAkoDatumDo)
            Exit Sub
        End If

        Dim pocetDni As Integer
        ' Gives 0 when both dates are the same day.
        pocetDni = DateAndTime.DateDiff(DateInterval.Day, datumOd, datumDo)


        Dim pocetKategoriiLED As Integer = BListBoxLED.CheckedItems.Count
        Dim pocetKategoriiLCD As Integer = BListBoxLCD.CheckedItems.Count

        'Ak nie je vybraný minimálne jeden panel
        If (pocetKategoriiLED = 0 And pocetKategoriiLCD = 0) Then
            Info.Vystraha(My.Resources.Pro_EditVypocetSpotov_VyberteAsponJedenPanel)
            Exit Sub
        End If

        'Zisti Počet Organizacii 
        lCountOrganizacia = BCheckedComboBoxEditKlient.Properties.Items.GetCheckedValues().Count
        'Zisti Počet Pripadov 
        lCountPripad = BCheckedComboBoxEditKampan.Properties.Items.GetCheckedValues().Count


        For i = 0 To pocetDni
            lDateitem = datumOd.AddDays(i)
            If String.IsNullOrEmpty(stlpceMesiace) Then
                stlpceMesiace = lDateitem.ToString("dd.MM.yyyy")
            Else
                stlpceMesiace = stlpceMesiace & "|" & lDateitem.ToString("dd.MM.yyyy")

            End If
        Next


        Dim workbook As Workbook = New Workbook()
        Dim worksheets As WorksheetCollection = workbook.Worksheets

        '    #Region " LED "
        Dim worksheet1 As Worksheet = workbook.Worksheets(0)
        worksheet1.Name = "Obrazovky LED"

        If BListBoxLED.CheckedItems.Count > 0 Then

            ' Room is reserved for pocetDni times the checked clients times the checked campaigns,
            ' plus one row. For example, 30, 2 and 3 give 181 rows. The columns are 3 fixed, plus
            ' one per checked screen, plus one total.
            worksheet1.Rows.Insert(1, (pocetDni * lCountOrganizacia * lCountPripad) + 1)
            worksheet1.Columns.Insert(1, 3 + pocetKategoriiLED + 1)

            ' Columns 0 to 2 hold date, client and campaign. The data loop writes the same
            ' columns, so change both together.
            worksheet1(0, 0).Value = "Dátum"
            worksheet1(0, 0).ColumnWidthInCharacters = 12.71

            worksheet1(0, 1).Value = "Klient"
            worksheet1(0, 1).ColumnWidthInCharacters = 20

            worksheet1(0, 2).Value = "Kampaň"
            worksheet1(0, 2).ColumnWidthInCharacters = 32

            enumItemClick = BListBoxLED.CheckedItems.GetEnumerator()
            While enumItemClick.MoveNext()
                row = CType(enumItemClick.Current(), System.Data.DataRowView)

                zariadenieOid = row(0)
                zariadenieObj = EditUnitOfWork.FindObject(GetType(ObneDor.EcoSun.Data.tZariadenie), CriteriaOperator.Parse("Oid = ?", zariadenieOid.ToString))
                If zariadenieObj IsNot Nothing Then
                    zariadenie = CType(zariadenieObj, tZariadenie)
                    lList.Add(zariadenie.Nazov)
                    If String.IsNullOrEmpty(vysledneZaradenie) Then
                        vysledneZaradenie = zariadenie.Nazov
                    Else
                        If vysledneZaradenie.Contains(zariadenie.Nazov) = False Then
                            vysledneZaradenie = vysledneZaradenie & "|" & zariadenie.Nazov
                        End If
                    End If
                    ' Screen columns follow CheckedItems order. VypocetSpotovPodlaTypuObrazovky
                    ' enumerates the same collection in the same order.
                    lMesiac = " Počet spotov " & zariadenie.Nazov
                    worksheet1(0, 3 + pocObrazloviek).Value = lMesiac
                    worksheet1(0, 3 + pocObrazloviek).ColumnWidthInCharacters = 12.71
                    pocObrazloviek = pocObrazloviek + 1
                End If
            End While

            worksheet1(0, 3 + pocObrazloviek).Value = " Počet spotov spolu"
            worksheet1(0, 3 + pocObrazloviek).ColumnWidthInCharacters = 12.71

        End If

        ' Runs even with no LED screen checked. The inner loop then never runs, and the sheet gets
        ' only the styled first row.
        Call VypocetSpotovPodlaTypuObrazovky(worksheet1, pocetDni, BListBoxLED)

        Dim worksheetLCD As Worksheet = workbook.Worksheets.Add()
        '    #Region " LCD "
        worksheetLCD.Name = "Obrazovky LCD"
        pocObrazloviek = 0

        If BListBoxLCD.CheckedItems.Count > 0 Then

            worksheetLCD.Rows.Insert(1, (pocetDni * lCountOrganizacia * lCountPripad) + 1)
            worksheetLCD.Columns.Insert(1, 3 + pocetKategoriiLCD + 1)

            worksheetLCD(0, 0).Value = "Dátum"
            worksheetLCD(0, 0).ColumnWidthInCharacters = 12.71

            worksheetLCD(0, 1).Value = "Klient"
            worksheetLCD(0, 1).ColumnWidthInCharacters = 20

            worksheetLCD(0, 2).Value = "Kampaň"
            worksheetLCD(0, 2).ColumnWidthInCharacters = 32


            enumItemClick1 = BListBoxLCD.CheckedItems.GetEnumerator()
            While enumItemClick1.MoveNext()
                row = CType(enumItemClick1.Current(), System.Data.DataRowView)

                zariadenieOid = row(0)
                zariadenieObj = EditUnitOfWork.FindObject(GetType(ObneDor.EcoSun.Data.tZariadenie), CriteriaOperator.Parse("Oid = ?", zariadenieOid.ToString))
                If zariadenieObj IsNot Nothing Then
                    zariadenie = CType(zariadenieObj, tZariadenie)
                    lList.Add(zariadenie.Nazov)
                    If String.IsNullOrEmpty(vysledneUmiestnenieLCD) Then
                        vysledneUmiestnenieLCD = zariadenie.Nazov
                    Else
                        If vysledneUmiestnenieLCD.Contains(zariadenie.Nazov) = False Then
                            vysledneUmiestnenieLCD = vysledneUmiestnenieLCD & "|" & zariadenie.Nazov
                        End If
                    End If
                    lMesiac = " Počet spotov " & zariadenie.Nazov
                    worksheetLCD(0, 3 + pocObrazloviek).Value = lMesiac
                    worksheetLCD(0, 3 + pocObrazloviek).ColumnWidthInCharacters = 12.71
                    pocObrazloviek = pocObrazloviek + 1
                End If
            End While

            worksheetLCD(0, 3 + pocObrazloviek).Value = " Počet spotov spolu"
            worksheetLCD(0, 3 + pocObrazloviek).ColumnWidthInCharacters = 12.71
        End If

        Call VypocetSpotovPodlaTypuObrazovky(worksheetLCD, pocetDni, BListBoxLCD)

        Dim lUUID As String = EditUnitOfWork.AplikaciaData.Cesty.TempNewGuid
        Dim lCesta1 As String = IO.Path.Combine(lUUID, "VypocetSpotov.xlsx")
        ' Saved as .xlsx, in the same format the extension names.
        workbook.SaveDocument(lCesta1, DevExpress.Spreadsheet.DocumentFormat.OpenXml)

        Dim openFileDialog As OpenFileDialog = New OpenFileDialog()
        openFileDialog.InitialDirectory = lUUID
        openFileDialog.Filter = My.Resources.Pro_EditVypocetSpotov_XLSSuboryXlsXlsx
        openFileDialog.FilterIndex = 1
        openFileDialog.FileName = "VypocetSpotov.xlsx"

        ' The file the user picks in the dialog is the one opened, with the shell's default
        ' application. On cancel, the saved workbook stays in the temp folder and nothing is
        ' opened.
        If openFileDialog.ShowDialog() = DialogResult.OK Then
            Dim process As System.Diagnostics.Process = New System.Diagnostics.Process()
            process.StartInfo.UseShellExecute = True
            process.StartInfo.FileName = openFileDialog.FileName
            process.Start()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Only sets checks and never clears them.
    ''' </summary>
    Private Sub CheckListBoxAll(lBASPxListBox1 As DevExpress.XtraEditors.CheckedListBoxControl)
        Dim rows As System.Data.DataRowView
        Dim row As Integer = 0
        While lBASPxListBox1.GetItem(row) IsNot Nothing
            rows = CType(lBASPxListBox1.GetItem(row), DataRowView)

            lBASPxListBox1.SetItemCheckState(row, CheckState.Checked)

            row = row + 1
        End While

    End Sub

    ''' <summary>
    ''' Acts only when the box becomes checked. Unticking it leaves the screens checked.
    ''' </summary>
    Private Sub BCheckEditVsetkyObrazovkyLED_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditVsetkyObrazovkyLED.CheckedChanged
        If Me.Loaded Then
            If CType(BCheckEditVsetkyObrazovkyLED.EditValue, Boolean) = True Then
                CheckListBoxAll(BListBoxLED)
            End If
        End If
    End Sub

    Private Sub BCheckEditVsetkyObrazovkyLCD_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditVsetkyObrazovkyLCD.CheckedChanged
        If Me.Loaded Then
            If CType(BCheckEditVsetkyObrazovkyLCD.EditValue, Boolean) = True Then
                CheckListBoxAll(BListBoxLCD)
            End If
        End If
    End Sub
End Class
End Namespace
