' Shows one card (tKarta) in a panel whose grid is bound to a table with one text column and six
' four-decimal columns. The constructor creates the unit of work and sets the card. Load binds the
' grid and fills the filter and text values. Later, a change of warehouse, period or display
' format rebuilds the data source, and ObnovKartu does the same for a new card. A period change
' also replaces the shared unit of work and reloads the card from it by Oid, so every later query
' runs against that year's data.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelKartaPEVE
    Inherits Fw.Win.uPanelEmpty

    Private _dataTableHelper As DataTableHelper = New DataTableHelper()

    Private ReadOnly Property TablePriemCeny() As DataTable
        Get
            ' Columns are added only on the first read, while the helper has none; later reads
            ' just return the helper's DataSource.
            If _dataTableHelper.Columns.Count = 0 Then
                _dataTableHelper.AddColumn(COLUMN_1_NAME, eDataType.String)
                _dataTableHelper.AddColumn(COLUMN_2_NAME, eDataType.Decimal4)
                _dataTableHelper.AddColumn(COLUMN_3_NAME, eDataType.Decimal4)
                _dataTableHelper.AddColumn(COLUMN_4_NAME, eDataType.Decimal4)
                _dataTableHelper.AddColumn(COLUMN_5_NAME, eDataType.Decimal4)
                _dataTableHelper.AddColumn(COLUMN_6_NAME, eDataType.Decimal4)
                _dataTableHelper.AddColumn(COLUMN_7_NAME, eDataType.Decimal4)
            End If
            Return _dataTableHelper.DataSource
        End Get
    End Property

    Private Property Karta() As tKarta
        Get
            Return _karta
        End Get
        Set(value As tKarta)
            ' A Nothing value does not clear the card; the last non-null card kept in kartaZaloha
            ' is restored.
            If value Is Nothing Then
                ' Chyba
                _karta = kartaZaloha
            Else
                _karta = value
                kartaZaloha = value
            End If
        End Set
    End Property

    Private ReadOnly Property ZoznamSkladov() As List(Of ListSklad)
        Get
            ' The warehouse list is loaded once, on first read, and then served from the cached
            ' field.
            If _ZoznamSkladov Is Nothing Then
                _ZoznamSkladov = uPanelGridKarta.DajZoznamSkladov(Guid.Empty, Uow, False, eAplikaciaTyp.PEVE)
            End If
            Return _ZoznamSkladov
        End Get
    End Property

    Public Sub New(ByVal lKarta As tKarta, ByVal lAppData As Fw.Data.AplikaciaData, ByVal lparentform As Fw.Win.bXtraForm)
        MyBase.New(lparentform)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not DesignMode Then
            ' The unit of work and card are set only at run time, so the designer never opens data
            ' access.
            Uow = New UnitOfWorkEcoSun(lAppData)
            Karta = lKarta
        End If
    End Sub

    Public Sub ObnovKartu(ByVal lKarta As tKarta)
        Karta = lKarta
        ' The grid is detached while the panel is refilled and rebound afterwards to the rebuilt
        ' table.
        GridControl1.DataSource = Nothing
        NastavHodnotyFiltrovPanelu()
        NastavTextoveUdaje()
        NastavDatovyZdroj()
        GridControl1.DataSource = TablePriemCeny
    End Sub

    Private Sub uPanelKartaPEVE_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        If Not DesignMode Then
            ' Nahratie údajov do filtra.
            loaded = False
            GridControl1.DataSource = TablePriemCeny
            NastavHodnotyFiltrovPanelu()
            NastavTextoveUdaje()
            loaded = True
        End If
    End Sub

    Public Overrides Sub SetValuesFormat(ByVal lFormatMnozstva As String, ByVal lFormatPredajCeny As String, ByVal lFormatNakupCeny As String)
        MyBase.SetValuesFormat(lFormatMnozstva, lFormatPredajCeny, lFormatNakupCeny)
        ' The data is rebuilt and rebound only after Load has finished; the formats below are
        ' applied in every case. Columns 2, 3, 5 and 6 use the quantity format, and columns 4 and
        ' 7 use the purchase price format.
        If loaded Then
            NastavDatovyZdroj()
            GridControl1.DataSource = Nothing
            GridControl1.DataSource = TablePriemCeny
        End If
        GridView1.Columns(COLUMN_2_NAME).DisplayFormat.FormatString = lFormatMnozstva
        GridView1.Columns(COLUMN_3_NAME).DisplayFormat.FormatString = lFormatMnozstva
        GridView1.Columns(COLUMN_4_NAME).DisplayFormat.FormatString = lFormatNakupCeny
        GridView1.Columns(COLUMN_5_NAME).DisplayFormat.FormatString = lFormatMnozstva
        GridView1.Columns(COLUMN_6_NAME).DisplayFormat.FormatString = lFormatMnozstva
        GridView1.Columns(COLUMN_7_NAME).DisplayFormat.FormatString = lFormatNakupCeny
        ' If the catalog or its unit is missing, the null-conditional yields Nothing and the
        ' caption ends after "v ".
        GridView1.Columns(COLUMN_2_NAME).Caption = "Príjem v " & Karta.Katalog?.MJ?.Kod
        GridView1.Columns(COLUMN_5_NAME).Caption = "Výdaj v " & Karta.Katalog?.MJ?.Kod
    End Sub

    Private Sub BComboBoxEditSklad_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BComboBoxEditSklad.EditValueChanged
        If loaded Then
            NastavTextoveUdaje()
            NastavDatovyZdroj()
        End If
    End Sub

    Private Sub BLookUpEditObdobie_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BLookUpEditObdobie.EditValueChanged
        Dim retazecObdobie As String = CStr(BLookUpEditObdobie.EditValue)
        Dim rocnyRok As AppRok = Nothing

        ' Hľadám UOW len pre roky, ktoré nie sú kalendárne.
        If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(retazecObdobie, rocnyRok) AndAlso Not rocnyRok.JeKalendarny Then
            Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, retazecObdobie, eAplikaciaTyp.PEVE, "1")      ' Prepisujem UOW, aby sa práca so všetkými ostatnými častami aplikácie deiala nad novým UOW.
        Else
            Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(BLookUpEditObdobie.EditValue), eAplikaciaTyp.PEVE, "1")      ' Prepisujem UOW, aby sa práca so všetkými ostatnými častami aplikácie deiala nad novým UOW.
        End If

        ' Fetching the card again by Oid ties it to the new unit of work, instead of the one just
        ' replaced.
        Karta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Oid = ?", Karta.Oid))     ' Toto je tu vždy, keď ide o zmenu roka.
        ' The warehouse items are cleared first, so refilling them for the new year does not
        ' append duplicates.
        BComboBoxEditSklad.Properties.Items.Clear()
        NanplnBComboBoxEditSklad()
        NastavTextoveUdaje()
        NastavDatovyZdroj()
    End Sub
End Class
End Namespace
