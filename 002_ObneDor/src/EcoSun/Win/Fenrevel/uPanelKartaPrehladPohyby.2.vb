' Shows a stock card's movement summary in a grid fed by a four-column table, with one text column
' and three numeric ones. The constructor sets up the card, the unit of work and the column
' layout. On load, the filter panel values, the text fields and the data source are filled in that
' order, and then the loaded flag is raised. The warehouse and year editors react only after that
' flag is set, so values assigned during setup do not trigger reloads. A year change swaps the
' unit of work and reloads the card by Oid before refreshing.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraSpreadsheet
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Dialogs
Imports Data.SCD
Imports Newtonsoft.Json

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelKartaPrehladPohyby : Inherits ObneDor.Fw.Win.uPanelEmpty

#Region " Windows Form Designer generated code "


    Private _dataTableHelper As New ObneDor.EcoSun.Data.DataTableHelper


    Private ReadOnly Property TableStavy() As DataTable
        Get

            Return Me._dataTableHelper.DataSource

        End Get
    End Property
    ''' <summary>
    ''' Assigning Nothing keeps the last non-null card, so a failed lookup, such as the one after a
    ''' year change, leaves the previous card in place instead of clearing it.
    ''' </summary>
    Private Property Karta As ObneDor.EcoSun.Data.tKarta
        Get
            Return _karta
        End Get
        Set(value As ObneDor.EcoSun.Data.tKarta)
            If value Is Nothing Then
                _karta = kartaZaloha
            Else
                _karta = value
                kartaZaloha = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Loaded once on first access with an empty Guid and then cached, so later unit-of-work
    ''' changes do not reload it.
    ''' </summary>
    Private ReadOnly Property ZoznamSkladov As List(Of ListSklad)
        Get
            If Me._ZoznamSkladov Is Nothing Then
                Me._ZoznamSkladov = uPanelGridKarta.DajZoznamSkladov(Guid.Empty, Me.Uow, False, eAplikaciaTyp.EcoSun)
            End If
            Return Me._ZoznamSkladov
        End Get
    End Property

    Public Sub New(ByVal lKarta As ObneDor.EcoSun.Data.tKarta, ByVal lAppData As ObneDor.Fw.Data.AplikaciaData, ByVal lparentform As ObneDor.Fw.Win.bXtraForm)

        ' This call is required by the Windows Form Designer.
        MyBase.New(lparentform)
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            Me.Karta = lKarta
            Me.Uow = New UnitOfWorkEcoSun(lAppData)
            ' Columns are added only outside design mode, so TableStavy has no columns in the
            ' designer.
            Me._dataTableHelper.AddColumn(COLUMN_1_NAME, eDataType.String)
            Me._dataTableHelper.AddColumn(COLUMN_2_NAME, eDataType.Double)
            Me._dataTableHelper.AddColumn(COLUMN_3_NAME, eDataType.Double)
            Me._dataTableHelper.AddColumn(COLUMN_4_NAME, eDataType.Double)
        End If
    End Sub


#End Region

    Public Sub ObnovKartu(ByVal lKarta As ObneDor.EcoSun.Data.tKarta)
        Me.Karta = lKarta
        NastavHodnotyFiltrovPanelu()
        NastavTextoveUdaje()
        NastavDatovyZdroj()
    End Sub

    Private Sub uPanelKartaPrehladPohyby_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            NastavHodnotyFiltrovPanelu()
            NastavTextoveUdaje()
            NastavDatovyZdroj()
            ActiveControl = Me.GridControl1
            Me.loaded = True
        End If
    End Sub

    ''' <summary>
    ''' Each non-null value overwrites the total, so the summary shows the last non-null value
    ''' processed rather than a sum.
    ''' </summary>
    Private Sub GridView1_CustomSummaryCalculate(sender As Object, e As CustomSummaryEventArgs) Handles GridView1.CustomSummaryCalculate
        If Not e.FieldValue Is Nothing Then
            e.TotalValue = e.FieldValue
        End If
    End Sub
    Private Sub BComboBoxEditSklad_EditValueChanged(sender As Object, e As EventArgs) Handles BComboBoxEditSklad.EditValueChanged
        If Me.loaded = True Then

            NastavTextoveUdaje()
            NastavDatovyZdroj()


        End If
    End Sub

    Private Sub BLookUpEditRok_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditRok.EditValueChanged
        If Me.loaded = True Then

            Dim sRok As String = CType(Me.BLookUpEditRok.EditValue, String)
            Dim appRok As AppRok = Nothing
            ' A year found in the main-year dictionary that is not calendar is opened by its
            ' string key. Any other year is converted with CInt, which throws if the value is not
            ' numeric.
            If Me.Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(sRok, appRok) AndAlso appRok.JeKalendarny = False Then
                Me.Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.Uow.AplikaciaData, sRok, eAplikaciaTyp.EcoSun, "1")   'Prepojnenie
            Else
                Me.Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.Uow.AplikaciaData, CInt(Me.BLookUpEditRok.EditValue), eAplikaciaTyp.EcoSun, "1")   'Prepojnenie
            End If

            ' The card must be fetched again in the new unit of work. If it is not found, the
            ' Karta setter falls back to the previous card.
            Me.Karta = Me.Uow.FindObject(Of ObneDor.EcoSun.Data.tKarta)(CriteriaOperator.Parse("Oid = ?", Me.Karta.Oid))

            NastavTextoveUdaje()
            NastavDatovyZdroj()
        End If
    End Sub
End Class
End Namespace
