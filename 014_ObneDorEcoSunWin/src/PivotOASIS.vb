' Loads six datasets for one organization from Visual FoxPro tables under the configured data
' folder, and binds each one to its own pivot panel with a fixed set of row, filter and data
' fields. The constructor reads the folder and the year count from settings. PivotLoadData then
' opens one VFP OLE DB connection and runs the six loaders in order; each loader sets a panel's
' DataSource and writes a total into a text box. PivotVE1 builds and post-processes a PivotVE.dbf
' in each year folder, and PivotVE unions those tables into one, while PivotPE merges its yearly
' results in memory through MergeDtVE. The Load handler runs after construction, adds any fields
' that are missing and initializes every panel. Option Compare Text makes every string comparison
' here case-insensitive, including the Select Case on field names.
Option Compare Text
Imports System.Data
Imports System.Data.OleDb
Imports System.IO
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.Utils

Partial Public Class PivotOASIS

#Region "enumy"
    ''' <summary>
    ''' Chooses in PivotObj between the OBJD/OBJD_P tables shown on PanelOD with the total in
    ''' BTextOD (dosle) and the OBJV/OBJV_P tables shown on PanelOV with the total in BTextOV
    ''' (vystavene).
    ''' </summary>
    Private Enum Obj
        dosle
        vystavene
    End Enum

    ''' <summary>
    ''' Chooses in PivotUhrady between the VE/ve_uhra tables for PanelPohladavky and BTextPoh
    ''' (pohladavky) and the PE/pe_uhra tables for PanelZavazky and BTextZav (zavazky).
    ''' </summary>
    Private Enum PZ
        pohladavky
        zavazky
    End Enum
#End Region
#Region "premenne"

    ''' <summary>
    ''' Text spliced into GetPEQueryString right after pol.cena_bez and pol.cena_dph for year
    ''' folders before 2009. Each such price is divided by 30.126 before it is multiplied by kusy_p,
    ''' so a cena_bez of 60.252 with kusy_p 2 yields a suma_bez of 4.00.
    ''' </summary>
    Private Const lomenoKonverznyKurz As String = "/30.126"
    Private Const KonverznyKurz As Double = 30.126

    ''' <summary>
    ''' Root data folder, taken from the global settings in the constructor; every path this form
    ''' reads or writes lies in the oasisw folder below it.
    ''' </summary>
    Private EcoSunDataCesta As String = String.Empty
    Private marza_dl As Boolean = True
    ''' <summary>
    ''' Number of years the VE and PE views span, counting the current one. The constructor
    ''' overwrites the default 3 from settings, and any value of 1 or less loads only the current
    ''' subor folder.
    ''' </summary>
    Private PocetRokovPrehladuVe As Integer = 3

    ''' <summary>
    ''' Folder whose subor subfolder receives the PivotVE.dbf written by PivotVE1. PivotLoadData
    ''' starts it at OasisCesta, and PivotVE moves it to each Rok folder in turn, leaving it on the
    ''' last one visited.
    ''' </summary>
    Private OasisCestaPivot As String
    ''' <summary>
    ''' The oasisw folder: current data lives in its subor subfolder and earlier years in
    ''' Rok&lt;year&gt; subfolders. PivotVE also writes the combined PivotVE.dbf directly into it.
    ''' </summary>
    Private OasisCesta As String
    ''' <summary>
    ''' The oasisw\subor folder, which is the data source of the main connection and of every
    ''' current-year query.
    ''' </summary>
    Private OasisCestaSubor As String

    ''' <summary>
    ''' Shared by all the loaders, each of which replaces both with a fresh DataSet and adapter, so
    ''' afterwards they hold only the last query. The DataTables already bound to the panels stay
    ''' referenced by their grids.
    ''' </summary>
    Private ObneDorDS As DataSet
    Private adapter As OleDbDataAdapter
    Private connection As OleDbConnection
    Private HWconnection As OleDbConnection

    ''' <summary>
    ''' Organization being viewed. Its Nazov titles the form, and a z_r1 that is not Nothing
    ''' restricts the queries to that organization's records.
    ''' </summary>
    Private AktOrg As tOrganizacia

    Private LUvodzovka As String
    Private PUvodzovka As String
#End Region

    ''' <summary>
    ''' Set to True by either constructor when PivotLoadData returns False, which happens when the
    ''' oasisw folder or subor\pol.dbf is missing; it stays readable after construction.
    ''' </summary>
    Public chyba As Boolean = False

    Private _focusedOrg As tOrganizacia
    Private _aplikaciaWin As AplikaciaWin

#Region " Konštruktor "

    ''' <summary>
    ''' Reads the data folder and year count from the EcoSun settings, loads all six datasets, and
    ''' then names and wires the six panels. The data is loaded before InitPanel runs, so each panel
    ''' already has its data source and fields when it gets its TypeName and application references.
    ''' When lOrganizacia is Nothing the constructor returns right after the base call, and none of
    ''' this happens.
    ''' </summary>
    Public Sub New(ByVal lOrganizacia As tOrganizacia, ByVal laplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, aplieco As ObneDor.EcoSun.Data.AplikaciaDataEcosun)

        MyBase.New(laplikaciaWin)

        If IsNothing(lOrganizacia) Then
            Return
        End If

        ' Both values must be set before PivotLoadData runs, because it builds every path from
        ' EcoSunDataCesta and sizes the year loops with PocetRokovPrehladuVe.
        EcoSunDataCesta = aplieco.Nastavenia.Global.VfpEcoSunAdresar
        Me.PocetRokovPrehladuVe = aplieco.Nastavenia.Global.VfpEcoSunPocetRokovPrehladu

        InitializeComponent()

        AktOrg = lOrganizacia

        LUvodzovka = "'"
        PUvodzovka = "'"

        ' A False result only flags the form through chyba; the panels below are set up either
        ' way.
        If PivotLoadData() = False Then
            chyba = True
        End If

        ' Each panel gets its own TypeName string before InitPanel hands it the application
        ' objects.
        PanelVE.TypeName = "FENREVEL-P-VE"
        InitPanel(PanelVE)

        PanelPE.TypeName = "FENREVEL-P-PE"
        InitPanel(PanelPE)

        PanelOD.TypeName = "FENREVEL-P-OD"
        InitPanel(PanelOD)

        PanelOV.TypeName = "FENREVEL-P-OV"
        InitPanel(PanelOV)

        PanelPohladavky.TypeName = "FENREVEL-P-POHL"
        InitPanel(PanelPohladavky)

        PanelZavazky.TypeName = "FENREVEL-P-ZAVAZ"
        InitPanel(PanelZavazky)

    End Sub

    ''' <summary>
    ''' Parameterless constructor: it loads data without setting AktOrg, EcoSunDataCesta or the year
    ''' count, and without the panel setup done by the other constructor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        If PivotLoadData() = False Then
            chyba = True
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Gives a panel its own control name as NazovPracovnehoPrvku, passes it the form's
    ''' AplikaciaData and AplikaciaWin, and sets VypnutGraf to True on every panel of this form.
    ''' </summary>
    Private Sub InitPanel(ByVal Panel As ObneDor.Fw.Win.uPanelPivot)
        Panel.NazovPracovnehoPrvku = Panel.Name
        Panel.oAplikaciaData = Me.AplikaciaData
        Panel.oAplikaciaWin = Me.AplikaciaWin
        Panel.VypnutGraf = True

    End Sub

    ''' <summary>
    ''' Runs on form load, after the constructor has already filled the grids. The conditional
    ''' checks below normally find the cp, marza and df fields that PivotObj and PivotVE created, so
    ''' they add a field only when it is absent. The uPanelPivotInit calls come after those checks
    ''' and before cisobchp is added.
    ''' </summary>
    Private Sub Pivot_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        If Me.PanelOD.BPivotGrid.Fields.Item("cp") Is Nothing Then
            AddPivotField(Me.PanelOD, "cp")
        End If


        If Me.PanelVE.BPivotGrid.Fields.Item("marza") Is Nothing Then
            AddPivotField(Me.PanelVE, "marza")
        End If

        If Me.PanelVE.BPivotGrid.Fields.Item("df") Is Nothing Then
            AddPivotField(Me.PanelVE, "df")
        Else
            ' A df field sitting in the data area is replaced by a new one from AddPivotField,
            ' which places df in the filter area with the format string "0".
            If Me.PanelVE.BPivotGrid.Fields.Item("df").Area = PivotArea.DataArea Then
                Me.PanelVE.BPivotGrid.Fields.Remove(Me.PanelVE.BPivotGrid.Fields("df"))
                AddPivotField(Me.PanelVE, "df")
            End If
        End If


        Me.PanelVE.uPanelPivotInit()

        Me.PanelPE.uPanelPivotInit()
        Me.PanelOD.uPanelPivotInit()
        Me.PanelOV.uPanelPivotInit()
        Me.PanelPohladavky.uPanelPivotInit()
        Me.PanelZavazky.uPanelPivotInit()

        ' cisobchp is the ve.cop column that PivotVE1 renames, so only the PanelVE data has it. It
        ' is added as a filter field with a resource caption when the grid lacks it.
        If Me.PanelVE.BPivotGrid.Fields.Item("cisobchp") Is Nothing Then
            Dim field As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("cisobchp",
           DevExpress.XtraPivotGrid.PivotArea.FilterArea)   ' Create a field.
            field.Caption = My.Resources.Pro_PivotOASIS_CObchPrip
            ' Add the field to the field collection.
            Me.PanelVE.BPivotGrid.Fields.Add(field)
        End If

    End Sub

    ''' <summary>
    ''' Checks for the oasisw folder and subor\pol.dbf, then loads the six datasets over one
    ''' connection in a fixed order while reporting progress. Returns True only when all six loaders
    ''' ran. A missing folder leaves through Exit Function with the implicit default False, and a
    ''' missing pol.dbf sets Result to False explicitly.
    ''' </summary>
    Private Function PivotLoadData() As Boolean

        Me.Text = AktOrg.Nazov & MLString.ml_string(2457, " - prehľad faktúr, norritec a objednávok")

        Dim Result As Boolean
        ' Sent with the opening progress message; the six loads then report steps 1 to 6, and a
        ' call with -2 follows the last one.
        Dim Progress As Integer = 6
        OasisCesta = EcoSunDataCesta & "\oasisw"

        Dim directory As New IO.DirectoryInfo(OasisCesta)
        If Not directory.Exists Then
            ' A missing oasisw folder is reported with the code -99, and the method returns before
            ' touching any table or panel.
            ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(MLString.ml_string(2458, "Neexistuje dátové prostredie:") & OasisCesta, String.Empty, String.Empty, -99, False, False)
            Exit Function
        End If

        ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(MLString.ml_string(2459, "Načítava dáta z oasis"), String.Empty, Progress.ToString(), -1, False, False)

        OasisCestaSubor = OasisCesta + "\subor"
        OasisCestaPivot = OasisCesta

        ' Only pol.dbf is tested here; if a table used by a later query is absent, that loader's
        ' query throws an exception.
        If Not My.Computer.FileSystem.FileExists(OasisCestaSubor + "\pol.dbf") Then
            Result = False
        Else

            ' With a folder as its Data Source, the VFP OLE DB provider treats the folder as a set
            ' of free tables, so the table names in the queries resolve to .dbf files there.
            Dim ConnectionString As String = "Provider=VFPOLEDB.1;Data Source=" & OasisCestaSubor

            Dim connection As New OleDbConnection(ConnectionString)

            connection.Open()

            'Faktúry vystavené
            ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(MLString.ml_string(2460, "Načítava Faktúry vystavené"), String.Empty, String.Empty, 1, False, False)
            ' PivotVE runs first and closes this connection inside PivotVE1. The adapters in the
            ' later loaders reopen it themselves, because DataAdapter.Fill opens a closed
            ' connection and closes it again when done.
            PivotVE(connection)

            'Faktúry prijaté
            ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(MLString.ml_string(2461, "Načítava Faktúry prijaté"), String.Empty, String.Empty, 2, False, False)
            PivotPE(connection)

            'Pohľadávky
            ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(MLString.ml_string(2462, "Načítava Pohľadávky"), String.Empty, String.Empty, 3, False, False)
            PivotUhrady(connection, PZ.pohladavky)

            'Záväzky
            ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(MLString.ml_string(2463, "Načítava Záväzky"), String.Empty, String.Empty, 4, False, False)
            PivotUhrady(connection, PZ.zavazky)

            'Objednávky došlé
            ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(MLString.ml_string(2464, "Načítava Objednávky došlé"), String.Empty, String.Empty, 5, False, False)
            PivotObj(connection, Obj.dosle)

            'Objednávky vystavené
            ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(MLString.ml_string(2465, "Načítava Objednávky vystavené"), String.Empty, String.Empty, 6, False, False)
            PivotObj(connection, Obj.vystavene)

            ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -2, False, False)
            ' Moves focus to the VE grid once all six loads have finished.
            Me.PanelVE.BPivotGrid.Select()

            connection.Close()

            Result = True

        End If

        Return Result

    End Function

    ''' <summary>
    ''' Loads order headers joined to their lines and stock cards for the kind chosen by lobj and
    ''' binds the rows to PanelOD or PanelOV. It then adds the fields and writes the sum of suma_bez
    ''' to the matching total box. suma_bez and suma_dph are per-line values: a line with cena_bez
    ''' 12.50 and kusy 4 contributes 50.00. The LEFT JOINs keep headers without lines, and a line
    ''' whose sklad+z_cmat key has no vkarty match keeps a null matskup.
    ''' </summary>
    Private Sub PivotObj(ByVal connection As OleDbConnection, ByVal lobj As Obj)
        Dim ComQueryString As String = String.Empty
        Cursor.Current = Cursors.WaitCursor

        Dim panel As ObneDor.Fw.Win.uPanelPivot

        If lobj = Obj.dosle Then
            ' Only the dosle query selects CP, a logical that is true exactly when pe.cenpo is
            ' 'A'. The vkarty join matches the concatenated sklad and z_cmat strings, not two
            ' separate columns.
            ComQueryString = "SELECT vkarty.matskup, pe.vybavene, pe.cisobj, pe.firma, pe.datum_v, pe.typ, iif(pe.cenpo='A',.t.,.f.) as CP, pol.cena_bez*pol.kusy as suma_bez, pol.cena_dph*pol.kusy as suma_dph, pol.kusy, pol.cmat, pol.nazov, pol.sklad FROM OBJD PE LEFT JOIN OBJD_P pol ON pe.zaz_hov=pol.zaz_hov LEFT JOIN vkarty ON pol.sklad+pol.z_cmat=vkarty.sklad+vkarty.z_cmat"
            panel = PanelOD
        Else
            ComQueryString = "SELECT vkarty.matskup, pe.vybavene, pe.vs, pe.cisobj, pe.firma, pe.datum_v, pe.typ, pol.cena_bez*pol.kusy as suma_bez, pol.cena_dph*pol.kusy as suma_dph, pol.kusy, pol.cmat, pol.nazov, pol.sklad FROM OBJV PE LEFT JOIN OBJV_P pol ON pe.zaz_hov=pol.zaz_hov LEFT JOIN vkarty ON pol.sklad+pol.z_cmat=vkarty.sklad+vkarty.z_cmat"
            panel = PanelOV
        End If

        ' When z_r1 is set, the base query gets its only WHERE clause here, and UpravRetazec
        ' writes the organization code as a Chr() expression instead of a quoted literal.
        If Not AktOrg.z_r1 Is Nothing Then
            ComQueryString = String.Format("{0} where pe.z_r1={1}", ComQueryString, UpravRetazec(AktOrg.z_r1))
        End If

        adapter = New OleDbDataAdapter(ComQueryString, connection)
        ObneDorDS = New DataSet
        ' The table name PE is the same for both kinds, because each call fills a freshly created
        ' DataSet.
        adapter.Fill(ObneDorDS, "PE")

        Dim dt As System.Data.DataTable = ObneDorDS.Tables("PE")

        panel.BPivotGrid.DataSource = dt


        Dim field As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("firma", DevExpress.XtraPivotGrid.PivotArea.RowArea)
        field.Caption = My.Resources.Pro_PivotOASIS_Firma

        Dim field_vybavene As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("vybavene",
            DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        field_vybavene.Caption = "Vybavene"

        Dim pivotField2 As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("datum_v", DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        pivotField2.Caption = MLString.ml_string(84, My.Resources.Pro_PivotOASIS_Datum)

        ' datum_v feeds four filter fields: the raw date just above, and the same column grouped
        ' by DateMonth, DateQuarter and DateYear, each with its own caption.
        Dim pivotField2m As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("datum_v", DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        pivotField2m.Caption = MLString.ml_string(1875, My.Resources.Pro_PivotOASIS_Mesiac)

        pivotField2m.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateMonth
        Dim pivotField2Q As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("datum_v", DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        pivotField2Q.Caption = MLString.ml_string(2466, "Kvartál")
        pivotField2Q.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateQuarter

        Dim pivotField2y As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("datum_v", DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        pivotField2y.Caption = MLString.ml_string(600, My.Resources.Pro_PivotOASIS_Rok)
        pivotField2y.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateYear


        Dim pivotField7 As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("suma_bez", DevExpress.XtraPivotGrid.PivotArea.DataArea)
        pivotField7.Caption = MLString.ml_string(2467, My.Resources.Pro_PivotOASIS_SumaBezDPH)
        pivotField7.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        pivotField7.CellFormat.FormatString = "#,##0.00"

        Dim field_suma_dph As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("suma_dph", DevExpress.XtraPivotGrid.PivotArea.DataArea)
        field_suma_dph.Caption = MLString.ml_string(2468, "Suma s DPH")
        field_suma_dph.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        field_suma_dph.CellFormat.FormatString = "#,##0.00"

        Dim pivotField8 As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("kusy", DevExpress.XtraPivotGrid.PivotArea.DataArea)
        pivotField8.Caption = MLString.ml_string(2078, My.Resources.Pro_PivotOASIS_Mnozstvo)
        pivotField8.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        ' kusy sits in the data area but stays hidden until it is made visible in the grid.
        pivotField8.Visible = False

        Dim field_sklad As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("sklad",
            DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        field_sklad.Caption = MLString.ml_string(1530, "Sklad")

        Dim field_cmat As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("cmat",
            DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        field_cmat.Caption = MLString.ml_string(2469, "Č.tovaru")

        Dim field_nazov As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("nazov",
            DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        field_nazov.Caption = MLString.ml_string(2470, "Názov tovaru")

        Dim pivotField12 As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("cisobj",
            DevExpress.XtraPivotGrid.PivotArea.RowArea)
        pivotField12.Caption = MLString.ml_string(2471, My.Resources.Pro_PivotOASIS_CisloObj)

        ' Only the vystavene query selects pe.vs, so the Var.symbol field exists only on PanelOV.
        ' The dosle kind gets the CP filter field instead, which Pivot_Load later finds already in
        ' place.
        If lobj = Obj.vystavene Then
            Dim pivotField13 As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("vs",
                    DevExpress.XtraPivotGrid.PivotArea.FilterArea)
            pivotField13.Caption = MLString.ml_string(2473, "Var.symbol")

            panel.BPivotGrid.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {pivotField13})
        Else
            AddPivotField(PanelOD, "cp")
        End If

        Dim field_matskup As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("matskup",
             DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        field_matskup.Caption = MLString.ml_string(2474, "Tov.skupina")

        ' All the shared fields go into the grid in one AddRange call, after the kind-specific
        ' field added above.
        panel.BPivotGrid.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {field_vybavene, field, pivotField2, _
                pivotField7, field_suma_dph, pivotField2m, pivotField2Q, pivotField2y, pivotField12, pivotField8, field_sklad,
                field_cmat, field_nazov, field_matskup})

        ' Specify the color of grand total cells.
        panel.BPivotGrid.Appearance.GrandTotalCell.BackColor = Color.WhiteSmoke

        ' Specify the best width for the field.
        field.BestFit()

        ' The total box shows 0.00 when the table is empty or when Compute throws; otherwise it
        ' shows Sum(suma_bez) over all rows. Formatting with "#,##0.00" turns 1234.5 into 1,234.50
        ' under a culture with comma grouping and a point as the decimal mark.
        Dim SumaFaca As Decimal
        Try
            If dt.Rows.Count = 0 Then
                SumaFaca = 0
            Else
                SumaFaca = dt.Compute("Sum(suma_bez)", String.Empty)
            End If
        Catch ex As Exception
            SumaFaca = 0
        End Try

        If lobj = Obj.dosle Then
            Me.BTextOD.Text = Format(SumaFaca, "#,##0.00")
        Else
            Me.BTextOV.Text = Format(SumaFaca, "#,##0.00")
        End If

    End Sub

    ''' <summary>
    ''' Loads, one row per invoice, the invoices whose balance is still open for pohladavky (VE with
    ''' ve_uhra) or zavazky (PE with pe_uhra). It binds them to the matching panel and writes the
    ''' sum of the open balances to its total box. Payments are summed per zaz_hpr: an invoice of
    ''' 120.00 paid by 50.00 and 70.00 has rozdiel 0 and is dropped by HAVING. The same invoice with
    ''' only the 50.00 payment shows uhrada 50.00 and rozdiel 70.00, and with no payment at all the
    ''' isnull branches give uhrada 0 and rozdiel equal to the full suma_dphs.
    ''' </summary>
    Private Sub PivotUhrady(ByVal connection As OleDbConnection, ByVal lpz As PZ)
        Dim ComQueryString As String = String.Empty

        Dim panel As ObneDor.Fw.Win.uPanelPivot

        If lpz = PZ.pohladavky Then
            ' omeskanie is today's date minus the due date, in days. rozsah buckets it: below 0
            ' gives ' V splat.', 0 to 30 gives '0-30 dní', up to 60 gives '31-60 dní', and
            ' anything larger gives 'Nad 60 dní'. An invoice due 45 days ago gets omeskanie 45 and
            ' rozsah '31-60 dní'.
            ComQueryString = "SELECT ve.cisdok1, ve.firma, ve.datum, ve.datum_s, date()-ve.datum_s as omeskanie, iif(date()-ve.datum_s<0,' V splat.',iif(date()-ve.datum_s<=30,'0-30 dní',iif(date()-ve.datum_s<=60,'31-60 dní','Nad 60 dní'))) as rozsah, ve.typ, ve.suma_dphs, iif(isnull(SUM(ve_uhra.uhciast)),0,SUM(ve_uhra.uhciast)) as uhrada, iif(isnull(SUM(ve_uhra.uhciast)),ve.suma_dphs,ve.suma_dphs-SUM(ve_uhra.uhciast)) as rozdiel FROM VE LEFT JOIN ve_uhra ON ve.zaz_hpr=ve_uhra.zaz_hpr GROUP BY ve.zaz_hpr,ve.firma, ve.datum, ve.typ, ve.suma_dphs, ve.cisdok1, ve.datum_s having rozdiel<>0"
            panel = PanelPohladavky
        Else
            ComQueryString = "SELECT pe.cisdok1, pe.vs, pe.firma, pe.datum, pe.datum_s, date()-pe.datum_s as omeskanie, iif(date()-pe.datum_s<0,' V splat.',iif(date()-pe.datum_s<=30,'0-30 dní',iif(date()-pe.datum_s<=60,'31-60 dní','Nad 60 dní'))) as rozsah, pe.typ, pe.suma_dphs, iif(isnull(SUM(pe_uhra.uhciast)),0,SUM(pe_uhra.uhciast)) as uhrada, iif(isnull(SUM(pe_uhra.uhciast)),pe.suma_dphs,pe.suma_dphs-SUM(pe_uhra.uhciast)) as rozdiel FROM PE LEFT JOIN pe_uhra ON pe.zaz_hpr=pe_uhra.zaz_hpr GROUP BY pe.zaz_hpr,pe.firma, pe.datum, pe.typ, pe.suma_dphs, pe.cisdok1, pe.vs, pe.datum_s having rozdiel<>0"
            panel = PanelZavazky
        End If

        ' The filter text is appended to the end of the query. [U] is a VFP bracket-delimited
        ' string, so uhradd is compared with the text U, and without a z_r1 that comparison is the
        ' only filter added.
        If Not AktOrg.z_r1 Is Nothing Then
            If lpz = PZ.pohladavky Then
                ComQueryString = String.Format("{0} where ve.z_r1={1} AND uhradd <> [U]", ComQueryString, UpravRetazec(AktOrg.z_r1))
            Else
                ComQueryString = String.Format("{0} where pe.z_r1={1} AND uhradd <> [U]", ComQueryString, UpravRetazec(AktOrg.z_r1))
            End If
        Else
            ComQueryString = String.Format("{0} WHERE uhradd <> [U]", ComQueryString)
        End If

        adapter = New OleDbDataAdapter(ComQueryString, connection)
        ObneDorDS = New DataSet
        adapter.Fill(ObneDorDS, "VE")
        Dim dt As System.Data.DataTable = ObneDorDS.Tables("VE")

        ' The grid binds to the per-invoice rows exactly as the query returned them; the fields
        ' added below only choose which columns appear and where.
        panel.BPivotGrid.DataSource = dt


        Dim field_rozsah As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("rozsah",
            DevExpress.XtraPivotGrid.PivotArea.RowArea)
        field_rozsah.Caption = MLString.ml_string(2475, "Rozsah omešk.")
        ' Requests the second position in the row area for the rozsah field.
        field_rozsah.AreaIndex = 1


        Dim field As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("firma",
             DevExpress.XtraPivotGrid.PivotArea.RowArea)
        field.Caption = MLString.ml_string(2151, My.Resources.Pro_PivotOASIS_Firma)

        Dim pivotField2 As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("datum_s",
            DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        pivotField2.Caption = MLString.ml_string(487, My.Resources.Pro_PivotOASIS_Splatnost)

        Dim field_datum_vys As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("datum",
            DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        field_datum_vys.Caption = MLString.ml_string(2477, My.Resources.Pro_PivotOASIS_Vystavena)

        Dim pivotField3 As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("typ",
            DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        pivotField3.Caption = MLString.ml_string(213, My.Resources.Pro_PivotOASIS_Typ)

        Dim fakt As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("suma_dphs",
            DevExpress.XtraPivotGrid.PivotArea.DataArea)
        fakt.Caption = MLString.ml_string(2478, My.Resources.Pro_PivotOASIS_Fakturovane)
        fakt.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        fakt.CellFormat.FormatString = "#,##0.00"


        Dim _uhrada As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("uhrada",
            DevExpress.XtraPivotGrid.PivotArea.DataArea)
        _uhrada.Caption = MLString.ml_string(2480, My.Resources.Pro_PivotOASIS_Uhradene)
        _uhrada.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        _uhrada.CellFormat.FormatString = "#,##0.00"

        Dim rozdiel As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("rozdiel",
           DevExpress.XtraPivotGrid.PivotArea.DataArea)
        rozdiel.Caption = MLString.ml_string(131, "Rozdiel")
        rozdiel.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        rozdiel.CellFormat.FormatString = "#,##0.00"

        Dim pivotField5 As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("cisdok1",
            DevExpress.XtraPivotGrid.PivotArea.RowArea)
        pivotField5.Caption = MLString.ml_string(517, "Číslo FA")

        Dim omeskanie As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("omeskanie",
            DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        omeskanie.Caption = MLString.ml_string(2482, "Omeškanie")
        omeskanie.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        panel.BPivotGrid.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {field, field_datum_vys,
                pivotField2, pivotField3, fakt, _uhrada, rozdiel, pivotField5, omeskanie, field_rozsah})

        ' Only the PE query selects pe.vs, so the vs row field is added only for zavazky.
        If lpz = PZ.zavazky Then
            Dim vs As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("vs",
                DevExpress.XtraPivotGrid.PivotArea.RowArea)
            panel.BPivotGrid.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {vs})
        End If

        ' Specify the color of grand total cells.
        panel.BPivotGrid.Appearance.GrandTotalCell.BackColor = Color.WhiteSmoke

        ' Specify the best width for the field.
        field.BestFit()

        ' Sum(rozdiel) adds up the open balances of the listed invoices; an empty table or a
        ' Compute that throws gives 0.00.
        Dim rozdielRS As Decimal
        Try
            If dt.Rows.Count = 0 Then
                rozdielRS = 0
            Else
                rozdielRS = dt.Compute("Sum(rozdiel)", String.Empty)
            End If
        Catch ex As Exception
            rozdielRS = 0
        End Try

        If lpz = PZ.pohladavky Then
            Me.BTextPoh.Text = Format(rozdielRS, "#,##0.00")
        Else
            Me.BTextZav.Text = Format(rozdielRS, "#,##0.00")
        End If

    End Sub


    ''' <summary>
    ''' Loads line-level rows of PE invoices that have df above 0 and an empty a_pol, first from the
    ''' current subor folder. It then appends the same query's rows from earlier Rok folders through
    ''' MergeDtVE, binds the merged table to PanelPE and writes the suma_bez total to BTextPE.
    ''' Because every year lands in one DataTable, the month, quarter and year fields group across
    ''' year boundaries.
    ''' </summary>
    Private Sub PivotPE(ByVal connection As OleDbConnection)
        Dim ComQueryString As String = String.Empty
        Cursor.Current = Cursors.WaitCursor

        ' GetPEQueryString already ends in a WHERE clause, so the organization filter is joined to
        ' it with "and" rather than "where".
        ComQueryString = GetPEQueryString(String.Empty)

        If Not AktOrg.z_r1 Is Nothing Then
            ComQueryString = String.Format("{0} and pe.z_r1={1}", ComQueryString, UpravRetazec(AktOrg.z_r1))
        End If

        adapter = New OleDbDataAdapter(ComQueryString, connection)
        ObneDorDS = New DataSet
        adapter.Fill(ObneDorDS, "PE")
        Dim dt As System.Data.DataTable = ObneDorDS.Tables("PE")


        ' With PocetRokovPrehladuVe at 3, the loop visits the Rok folder for one year back and
        ' then two years back. The first missing folder ends the loop, so a gap also hides every
        ' older year.
        If PocetRokovPrehladuVe > 1 Then

            Dim Rok = Now.Year
            Dim RoznovRok As Integer

            For i = 1 To PocetRokovPrehladuVe - 1
                RoznovRok = Rok - i

                Dim PivotPathRok As String = OasisCesta & "\Rok" + RoznovRok.ToString

                If My.Computer.FileSystem.DirectoryExists(PivotPathRok) = False Then
                    Exit For
                Else
                    ' Year folders before 2009 get the divisor text, so their prices are divided
                    ' by 30.126; later folders use the prices as stored, just like the current
                    ' data.
                    If RoznovRok < 2009 Then
                        ComQueryString = GetPEQueryString(lomenoKonverznyKurz)
                    Else
                        ComQueryString = GetPEQueryString(String.Empty)
                    End If

                    If Not AktOrg.z_r1 Is Nothing Then
                        ComQueryString = String.Format("{0} and pe.z_r1={1}", ComQueryString, UpravRetazec(AktOrg.z_r1))
                    End If

                    Dim PivotPathR As String = String.Format("{0}\Rok{1}\subor", OasisCesta, RoznovRok)

                    ' PivotDbfR stays empty, so MergeDtVE runs the query text unchanged. The year
                    ' number serves as the DataSet table name, which keeps each year's fill
                    ' separate from the PE table.
                    Dim PivotDbfR As String = String.Empty

                    MergeDtVE(dt, ObneDorDS, ComQueryString, PivotPathR, PivotDbfR, RoznovRok.ToString)
                End If
            Next

        End If

        Me.PanelPE.BPivotGrid.DataSource = dt


        Dim field_firma As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("firma",
          DevExpress.XtraPivotGrid.PivotArea.RowArea)
        field_firma.Caption = MLString.ml_string(2151, My.Resources.Pro_PivotOASIS_Firma)

        Dim field_datum As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("datum",
           DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        field_datum.Caption = MLString.ml_string(84, My.Resources.Pro_PivotOASIS_Datum)

        Dim pivotField2m As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("datum",
           DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        pivotField2m.Caption = MLString.ml_string(1875, My.Resources.Pro_PivotOASIS_Mesiac)

        pivotField2m.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateMonth
        Dim pivotField2Q As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("datum",
           DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        pivotField2Q.Caption = MLString.ml_string(2466, "Kvartál")
        pivotField2Q.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateQuarter

        Dim pivotField2y As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("datum",
            DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        pivotField2y.Caption = MLString.ml_string(600, My.Resources.Pro_PivotOASIS_Rok)
        pivotField2y.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateYear


        Dim pivotField3 As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("typ",
            DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        pivotField3.Caption = MLString.ml_string(213, My.Resources.Pro_PivotOASIS_Typ)

        Dim pivotField7 As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("suma_bez",
            DevExpress.XtraPivotGrid.PivotArea.DataArea)
        pivotField7.Caption = MLString.ml_string(2467, My.Resources.Pro_PivotOASIS_SumaBezDPH)
        pivotField7.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        pivotField7.CellFormat.FormatString = "#,##0.00"

        Dim field_suma_dph As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("suma_dph",
            DevExpress.XtraPivotGrid.PivotArea.DataArea)
        field_suma_dph.Caption = MLString.ml_string(2468, "Suma s DPH")
        field_suma_dph.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        field_suma_dph.CellFormat.FormatString = "#,##0.00"

        ' PE lines store their quantity in kusy_p, the same column the suma expressions multiply
        ' by.
        Dim pivotField8 As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("kusy_p",
            DevExpress.XtraPivotGrid.PivotArea.DataArea)
        pivotField8.Caption = MLString.ml_string(2078, My.Resources.Pro_PivotOASIS_Mnozstvo)
        pivotField8.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        pivotField8.Visible = False

        Dim field_sklad As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("sklad",
            DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        field_sklad.Caption = MLString.ml_string(1530, "Sklad")

        Dim field_cmat As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("cmat",
            DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        field_cmat.Caption = MLString.ml_string(2469, "Č.tovaru")

        Dim field_nazov As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("nazov",
             DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        field_nazov.Caption = MLString.ml_string(2470, "Názov tovaru")

        Dim pivotField5 As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("cisdok1",
           DevExpress.XtraPivotGrid.PivotArea.RowArea)
        pivotField5.Caption = MLString.ml_string(517, "Číslo FA")

        Dim pivotField13 As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("vs",
                   DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        pivotField13.Caption = MLString.ml_string(2473, "Var.symbol")

        Dim field_matskup As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("matskup",
             DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        field_matskup.Caption = MLString.ml_string(2474, "Tov.skupina")

        Me.PanelPE.BPivotGrid.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {field_firma, field_datum, _
                                        pivotField3, pivotField7, field_suma_dph, _
                                        pivotField2m, pivotField2Q, pivotField2y, pivotField5, pivotField8, field_sklad,
                                        field_cmat, field_nazov, field_matskup})

        ' Specify the color of grand total cells.
        Me.PanelPE.BPivotGrid.Appearance.GrandTotalCell.BackColor = Color.WhiteSmoke

        ' Specify the best width for the field.
        field_firma.BestFit()

        ' Same rule as the other totals: 0.00 for an empty table or a Compute that throws,
        ' otherwise the sum over the rows of every merged year.
        Dim SumaFaca As Decimal

        Try
            If dt.Rows.Count = 0 Then
                SumaFaca = 0
            Else
                SumaFaca = dt.Compute("Sum(suma_bez)", String.Empty)
            End If
        Catch ex As Exception
            SumaFaca = 0
        End Try

        BTextPE.Text = Format(SumaFaca, "#,##0.00")

    End Sub

    Public Function CreateComVeDbf(ByVal lComQueryString As String, ByVal lOasisCesta As String, ByVal lPivotPath As String, ByVal lPivotDbf As String, ByVal rok As Integer) As String
        Dim command As OleDbCommand = Nothing

        If Not command Is Nothing Then
            Dim ComQueryString As String = lComQueryString
            If Not AktOrg.z_r1 Is Nothing Then
                ComQueryString = String.Format("{0} and ve.z_r1={2}{1}{3}", ComQueryString, AktOrg.z_r1, LUvodzovka, PUvodzovka)
            End If

            Dim queryString As String = String.Empty

            queryString = String.Format(queryString, lOasisCesta, rok)

            Dim convertRok As Boolean = True

            Dim str As String

            str = lPivotPath + lPivotDbf

            System.Runtime.InteropServices.Marshal.ReleaseComObject(command)
            command = Nothing
            Return str
        Else
            Return "abc"
        End If
    End Function

    ''' <summary>
    ''' Builds the PE line query. {0} sits right after cena_bez and cena_dph, so passing "/30.126"
    ''' divides both prices before the multiplication by kusy_p. DISTINCT collapses rows that match
    ''' in every selected column.
    ''' </summary>
    Private Shared Function GetPEQueryString(ByVal lLomenoKonverznyKurz As String) As String
        Return String.Format("SELECT distinct vkarty.matskup, pe.cisdok1, pe.firma, pe.datum, pe.vs, pe.typ, pol.cena_bez{0}*pol.kusy_p as suma_bez, pol.cena_dph{0}*pol.kusy_p as suma_dph, pol.kusy_p, pol.cmat, pol.nazov, pol.sklad FROM PE LEFT JOIN pol ON pe.zaz_hpr=pol.zaz_hpr LEFT JOIN vkarty ON pol.sklad+pol.z_cmat=vkarty.sklad+vkarty.z_cmat where pe.df>0 and empty(a_pol)", lLomenoKonverznyKurz)
    End Function

    Private Shared Function GetVEQueryString(ByVal lLomenoKonverznyKurz As String) As String
        Return String.Format("SELECT distinct pol.zaznam, 0000000.00 as marza, 0000000.00 as famarza, pol.styp, pol.df, IIF(pol.z_cmat=[NEVYDANE],pol.zaznam2 ,pol.z_cmat) as z_cmat, vkarty.matskup, ve.cisdok1, ve.firma, ve.datum, ve.typ, pol.cena_bez*pol.kusy as suma_bez, pol.cena_dph*pol.kusy as suma_dph, pol.kusy, pol.cmat, pol.nazov, pol.sklad FROM VE LEFT JOIN pol ON ve.zaz_hpr=pol.zaz_hpr LEFT JOIN vkarty ON pol.sklad+iif(pol.z_cmat=[NEVYDANE],pol.zaznam2 ,pol.z_cmat)=vkarty.sklad+vkarty.z_cmat where empty(a_pol)", lLomenoKonverznyKurz)
    End Function


    ''' <summary>
    ''' Rewrites a string as a VFP expression that concatenates one Chr() call per character, taking
    ''' each code from Asc, so the value can go into a query without quote delimiters. For "AB" the
    ''' loop yields Chr(65)+Chr(66); the + goes between items and never after the last one.
    ''' </summary>
    Private Function UpravRetazec(ByVal lRetazec As String) As String
        Dim result As String = String.Empty

        For i As Integer = 0 To lRetazec.Length - 1
            result = result + "Chr(" + Asc(lRetazec.Substring(i, 1)).ToString + ")"

            If i < lRetazec.Length - 1 Then
                result = result + "+"
            End If
        Next

        Return result
    End Function
    ''' <summary>
    ''' Builds and post-processes PivotVE.dbf in the subor folder under OasisCestaPivot, which
    ''' points at either the current data or one Rok folder. The first session runs SELECT ... INTO
    ''' TABLE, writing line rows with zero-valued marza and famarza columns and with ve.cop renamed
    ''' to cisobchp. The second session opens pceny, PivotVE and sklady, defines marza_dl, runs the
    ''' script stored in the pivotoas resource and then closes the three tables. PivotVE reads the
    ''' file only after this returns, so it sees the table as the script left it.
    ''' </summary>
    Private Sub PivotVE1(ByVal connection As OleDbConnection)
        Dim PivotPath = OasisCestaPivot + "\subor\PivotVE.dbf"
        Dim PivotPathDir = OasisCestaPivot + "\subor"
        Dim connectionString = "Provider=VFPOLEDB.1;Data Source=" + PivotPathDir
        Dim Cursor_Current = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        Using pivotConnection = New OleDbConnection(connectionString)
            pivotConnection.Open()
            ' Where pol.z_cmat holds NEVYDANE, pol.zaznam2 replaces it both in the output column
            ' and in the vkarty join key. The 0000000.00 literals create marza and famarza as
            ' numeric columns with two decimals, starting at zero.
            Dim providerQueryString As String = String.Format("SELECT distinct pol.zaznam, 0000000.00 as marza, 0000000.00 as famarza, pol.styp, pol.df, IIF(pol.z_cmat=[NEVYDANE],pol.zaznam2 ,pol.z_cmat) as z_cmat, vkarty.matskup, ve.cisdok1,ve.cop as cisobchp, ve.firma, ve.datum, ve.typ, pol.cena_bez*pol.kusy as suma_bez, pol.cena_dph*pol.kusy as suma_dph, pol.kusy, pol.cmat, pol.nazov, pol.sklad FROM ve LEFT JOIN pol ON ve.zaz_hpr=pol.zaz_hpr LEFT JOIN vkarty ON pol.sklad+iif(pol.z_cmat=[NEVYDANE],pol.zaznam2 ,pol.z_cmat)=vkarty.sklad+vkarty.z_cmat  where empty(a_pol) and ve.z_r1={1} INTO TABLE {0}", PivotPath, _
                                                    UpravRetazec(AktOrg.z_r1))
            Dim Command = New OleDbCommand(providerQueryString, pivotConnection)
            Command.ExecuteNonQuery()
            ' This closes the caller's connection; pivotConnection is disposed by the Using block.
            connection.Close()
        End Using

        'provider pre vpf na update dbf ceny  a vypocet marza_dl
        Using pivotConnection = New OleDbConnection(connectionString)
            pivotConnection.Open()
            Dim PaceDest = OasisCestaPivot + "\subor\pceny.dbf"
            Dim SklDest = OasisCestaPivot + "\cisel\sklady.dbf"
            ' In VFP, each 'select 0' picks an unused work area before the following use, so
            ' pceny, PivotVE and sklady stay open side by side. Note that sklady.dbf is read from
            ' the cisel folder, not from subor.
            Dim providerQuery1 As String = String.Format("Execscript('select 0'+chr(13)+'use {0}'+CHR(13)+'select 0'+chr(13)+'use {1}'+CHR(13)+'select 0'+chr(13)+'use {2}')", PaceDest, PivotPath, SklDest)
            Dim command1 = New OleDbCommand(providerQuery1, pivotConnection)
            command1.ExecuteNonQuery()

            Dim str_Marza_dl As String = ".f."
            If marza_dl = True Then str_Marza_dl = ".t."
            ' marza_dl is never reassigned in this class, so this always defines marza_dl=.t. for
            ' the script that follows.
            Dim providerQueryMarza_dl As String = String.Format("Execscript('marza_dl={0}')", str_Marza_dl)

            Dim commandMarza_dl2 = New OleDbCommand(providerQueryMarza_dl, pivotConnection)
            commandMarza_dl2.ExecuteNonQuery()

            Dim QueryRead As String = String.Empty

            Dim byte_array = My.Resources.pivotoas
            Dim s As String = System.Text.Encoding.UTF8.GetString(byte_array)

            QueryRead = s
            ' Each CRLF in the resource text becomes '+chr(13)+', which turns the multi-line
            ' script into one concatenated VFP string for Execscript; a single quote inside the
            ' resource would end that string early.
            QueryRead = QueryRead.Replace(ChrW(13) + ChrW(10), "'+chr(13)+'")
            Dim providerQuery2 As String = String.Format("Execscript('{0}')", QueryRead)
            Dim command2 = New OleDbCommand(providerQuery2, pivotConnection)
            command2.ExecuteNonQuery()

            ' Selecting each alias and issuing use with no table name closes that table, releasing
            ' the three files opened above.
            Dim providerQuery3 As String = String.Format("Execscript('select pceny" + _
                                                         "'+CHR(13)+'use" + _
                                                         "'+CHR(13)+'select PivotVE" + _
                                                         "'+CHR(13)+'use" + _
                                                         "'+CHR(13)+'select sklady'+CHR(13)+'use')")
            Dim command3 = New OleDbCommand(providerQuery3, pivotConnection)
            command3.ExecuteNonQuery()

        End Using
    End Sub
    ''' <summary>
    ''' Builds the PanelVE data. PivotVE1 first rebuilds the current PivotVE.dbf, and each existing
    ''' earlier Rok folder then gets its own through PivotVE1. One Execscript unions all of them
    ''' into oasisw\PivotVE.dbf, which is read back into a DataTable. UNION also drops rows that are
    ''' identical across the combined tables. Fields, a red format for negative suma_bez values and
    ''' the BTextVE total follow.
    ''' </summary>
    Private Sub PivotVE(ByVal connection As OleDbConnection)

        PivotVE1(connection)

        ' The script text is left open here: each visited year appends a union clause, and the
        ' final into-table clause closes both the quote and the Execscript call. With two earlier
        ' years, the result selects from the current file, unions the two yearly files and writes
        ' into oasisw\PivotVE.dbf.
        Dim providerQuery As String = String.Format("Execscript('select * from {0} ", OasisCestaSubor + "\PivotVE.dbf")

        Dim dt As System.Data.DataTable = Nothing
        If PocetRokovPrehladuVe > 1 Then

            Dim Rok = Now.Year
            Dim RoznovRok As Integer

            For i = 1 To PocetRokovPrehladuVe - 1
                RoznovRok = Rok - i
                Dim PivotPathRok As String = OasisCesta + "\Rok" + RoznovRok.ToString

                If My.Computer.FileSystem.DirectoryExists(PivotPathRok) = False Then
                    Exit For
                Else
                    ' Pointing OasisCestaPivot at the year folder makes PivotVE1 build that year's
                    ' PivotVE.dbf; the field keeps this value after the loop.
                    OasisCestaPivot = PivotPathRok
                    PivotVE1(connection)

                    ' A year joins the union only if its PivotVE.dbf exists once PivotVE1 has
                    ' finished.
                    If My.Computer.FileSystem.FileExists(OasisCestaPivot & "\subor\PivotVE.dbf") Then
                        providerQuery = providerQuery & String.Format("'+{1}+' union select * from {0}", OasisCestaPivot + "\subor\PivotVE.dbf", Chr(13))
                        connection.Close()
                    End If

                End If

            Next

        End If

        providerQuery = providerQuery & String.Format(" into table {0}')", OasisCesta + "\PivotVE.dbf")


        ' The combined table is written one folder above subor, so it never shares a name and path
        ' with the current subor\PivotVE.dbf that it reads.
        Dim ConnectionString = "Provider=VFPOLEDB.1;Data Source=" + OasisCestaSubor

        Dim Cursor_Current = Cursor.Current

        Cursor.Current = Cursors.WaitCursor

        dt = New System.Data.DataTable

        Using pivotConnection = New OleDbConnection(ConnectionString)
            pivotConnection.Open()

            Dim command = New OleDbCommand(providerQuery, pivotConnection)
            ' ExecuteNonQuery runs the union script first; the same command object then reads the
            ' finished table back.
            command.ExecuteNonQuery()

            command.CommandText = String.Format("select * from {0}", OasisCesta + "\PivotVE.dbf")

            Dim reader As OleDbDataReader = command.ExecuteReader()
            dt.Load(reader)
        End Using


        Me.PanelVE.BPivotGrid.DataSource = dt


        Dim field_firma As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("firma",
            DevExpress.XtraPivotGrid.PivotArea.RowArea)
        field_firma.Caption = MLString.ml_string(2151, My.Resources.Pro_PivotOASIS_Firma)

        Dim field_datum As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("datum",
            DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        field_datum.Caption = MLString.ml_string(84, My.Resources.Pro_PivotOASIS_Datum)

        Dim pivotField2m As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("datum",
           DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        pivotField2m.Caption = MLString.ml_string(1875, My.Resources.Pro_PivotOASIS_Mesiac)

        pivotField2m.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateMonth
        Dim pivotField2Q As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("datum",
           DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        pivotField2Q.Caption = MLString.ml_string(2466, "Kvartál")
        pivotField2Q.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateQuarter

        Dim pivotField2y As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("datum",
           DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        pivotField2y.Caption = MLString.ml_string(600, My.Resources.Pro_PivotOASIS_Rok)
        pivotField2y.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateYear

        Dim field_typ As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("typ",
            DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        field_typ.Caption = MLString.ml_string(213, My.Resources.Pro_PivotOASIS_Typ)

        Dim field_suma_bez As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("suma_bez",
            DevExpress.XtraPivotGrid.PivotArea.DataArea)
        field_suma_bez.Caption = MLString.ml_string(2467, My.Resources.Pro_PivotOASIS_SumaBezDPH)
        field_suma_bez.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        field_suma_bez.CellFormat.FormatString = "#,##0.00"

        Dim field_suma_dph As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("suma_dph",
          DevExpress.XtraPivotGrid.PivotArea.DataArea)
        field_suma_dph.Caption = MLString.ml_string(2468, "Suma s DPH")
        field_suma_dph.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        field_suma_dph.CellFormat.FormatString = "#,##0.00"

        ' marza goes into the data area with the "#,##0.00" format, and df becomes a filter field
        ' with the format "0"; Pivot_Load later checks for both by name.
        AddPivotField(PanelVE, "marza")

        AddPivotField(PanelVE, "df")

        Dim field_kusy As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("kusy",
            DevExpress.XtraPivotGrid.PivotArea.DataArea)
        field_kusy.Caption = MLString.ml_string(2078, My.Resources.Pro_PivotOASIS_Mnozstvo)
        field_kusy.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        field_kusy.Visible = False

        Dim field_sklad As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("sklad",
            DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        field_sklad.Caption = MLString.ml_string(1530, "Sklad")

        Dim field_cmat As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("cmat",
           DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        field_cmat.Caption = MLString.ml_string(2469, "Č.tovaru")

        Dim field_nazov As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("nazov",
            DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        field_nazov.Caption = MLString.ml_string(2470, "Názov tovaru")

        Dim field_cisdok1 As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("cisdok1",
            DevExpress.XtraPivotGrid.PivotArea.RowArea)
        field_cisdok1.Caption = MLString.ml_string(517, "Číslo FA")

        Dim field_matskup As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField("matskup",
            DevExpress.XtraPivotGrid.PivotArea.FilterArea)
        field_matskup.Caption = MLString.ml_string(2474, "Tov.skupina")

        Me.PanelVE.BPivotGrid.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {field_firma, field_datum, field_typ, field_suma_bez, field_suma_dph,
                                              pivotField2m, pivotField2Q, pivotField2y, field_cisdok1, field_kusy, field_sklad,
                                              field_cmat, field_nazov, field_matskup})

        ' Specify the color of grand total cells.
        Me.PanelVE.BPivotGrid.Appearance.GrandTotalCell.BackColor = Color.WhiteSmoke

        ' Specify the best width for the field.
        field_firma.BestFit()

        ' Create a conditional format.
        Dim fcond1 = New DevExpress.XtraPivotGrid.PivotGridStyleFormatCondition()

        ' Specify the target field for conditional formatting.
        fcond1.Field = field_suma_bez

        ' Apply the format for custom total, grand total and total cells.
        fcond1.ApplyToCustomTotalCell = True
        fcond1.ApplyToGrandTotalCell = True
        fcond1.ApplyToTotalCell = True

        ' Specify the target condition.
        fcond1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        ' Less with Value1 0 paints red every suma_bez cell below zero, including totals and grand
        ' totals: a row total of -15.00 turns red, while 0.00 does not.
        fcond1.Value1 = 0

        ' Specify text appearance settings.
        fcond1.Appearance.ForeColor = Color.Red
        fcond1.Appearance.Options.UseForeColor = True

        Me.PanelVE.BPivotGrid.FormatConditions.Add(fcond1)

        ' BTextVE shows 0.00 for an empty table or a Compute that throws; otherwise it shows
        ' Sum(suma_bez) over the combined years.
        Dim SumaFaca As Decimal
        Try
            If dt.Rows.Count = 0 Then
                SumaFaca = 0
            Else
                SumaFaca = dt.Compute("Sum(suma_bez)", String.Empty)
            End If
        Catch ex As Exception
            SumaFaca = 0
        End Try
        BTextVE.Text = Format(SumaFaca, "#,##0.00")

        ' Clears the selection in BTextVE just before focus moves to the VE grid.
        BTextVE.SelectionStart = 0
        BTextVE.SelectionLength = 0
        Dim xx = BTextVE.SelectedText
        Me.PanelVE.BPivotGrid.Select()
    End Sub

    Private Function CreateDtVE(ByVal lQuery As String, ByVal PivotPath As String, ByVal PivotDbf As String) As System.Data.DataTable
        Dim ConnectionString = "Provider=VFPOLEDB.1;Data Source=" + PivotPath
        Dim connection = New OleDbConnection(ConnectionString)
        lQuery = lQuery + PivotDbf

        adapter = New OleDbDataAdapter(lQuery, connection)
        ObneDorDS = New DataSet
        adapter.Fill(ObneDorDS, "VE")
        Dim dt As System.Data.DataTable = ObneDorDS.Tables("VE")

        Return dt

    End Function

    Private Sub MergeHW(ByVal lQuery As String, ByVal DtTable As System.Data.DataTable, ByVal lObneDorDS As DataSet, ByVal lconnection As OleDbConnection)
        Dim ADins As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(lQuery, lconnection)
        ADins.Fill(lObneDorDS, "TableHW")
        Dim dtHW As System.Data.DataTable = lObneDorDS.Tables("TableHW")
        DtTable.Merge(dtHW)
        dtHW.Clear()
    End Sub

    ''' <summary>
    ''' Fills the rows of lQuery+pivotDbf from the VFP folder pivotPath into lObneDorDS under
    ''' lTableName, then merges them into dtVE. The connection is created closed, and Fill opens and
    ''' closes it. Fill sets no primary key on either table, so Merge appends every row of the year
    ''' to dtVE, matching columns by name.
    ''' </summary>
    Private Sub MergeDtVE(ByVal dtVE As System.Data.DataTable, ByVal lObneDorDS As DataSet, ByVal lQuery As String, ByVal pivotPath As String, ByVal pivotDbf As String, ByVal lTableName As String)
        Dim ConnectionString = "Provider=VFPOLEDB.1;Data Source=" + (pivotPath)
        Dim connection = New OleDbConnection(ConnectionString)
        lQuery = lQuery + pivotDbf

        adapter = New OleDbDataAdapter(lQuery, connection)
        adapter.Fill(lObneDorDS, lTableName)
        Dim dt As System.Data.DataTable = lObneDorDS.Tables(lTableName)

        dtVE.Merge(dt)
        ' Clearing empties only the per-year table; the merged rows stay in dtVE.
        dt.Clear()
    End Sub

    ''' <summary>
    ''' Maps marza, df and cp to their area, caption and format; any other name adds nothing.
    ''' Because of Option Compare Text, the case labels also match these names written in other
    ''' letter cases.
    ''' </summary>
    Private Sub AddPivotField(ByVal bPivotPanel As ObneDor.Fw.Win.uPanelPivot, ByVal FieldName As String)
        Select Case FieldName
            Case "marza"
                AddPivotField(bPivotPanel.BPivotGrid, "marza", DevExpress.XtraPivotGrid.PivotArea.DataArea, My.Resources.Pro_PivotOASIS_Marza, _
                DevExpress.Utils.FormatType.Numeric, "#,##0.00")

            Case "df"
                AddPivotField(bPivotPanel.BPivotGrid, "df", DevExpress.XtraPivotGrid.PivotArea.FilterArea, "DF", _
                DevExpress.Utils.FormatType.Numeric, "0")

            Case "cp"
                AddPivotField(bPivotPanel.BPivotGrid, "cp", DevExpress.XtraPivotGrid.PivotArea.FilterArea, "CP", _
                DevExpress.Utils.FormatType.None, Nothing)
        End Select
    End Sub

    ''' <summary>
    ''' Creates one field bound to fieldName in the given area and appends it to the grid without
    ''' looking for a field of the same name, which is why Pivot_Load tests Fields.Item before
    ''' calling it.
    ''' </summary>
    Private Sub AddPivotField(ByVal pivotGrid As ObneDor.Fw.Win.bPivotGridControl, ByVal fieldName As String, ByVal lpivotArea As DevExpress.XtraPivotGrid.PivotArea, ByVal fieldCaption As String, ByVal fieldFormatType As DevExpress.Utils.FormatType, ByVal formatString As String)
        Dim field As DevExpress.XtraPivotGrid.PivotGridField = New DevExpress.XtraPivotGrid.PivotGridField(fieldName, lpivotArea)
        field.Caption = fieldCaption
        field.CellFormat.FormatType = fieldFormatType
        field.CellFormat.FormatString = formatString
        pivotGrid.Fields.Add(field)
    End Sub

End Class
