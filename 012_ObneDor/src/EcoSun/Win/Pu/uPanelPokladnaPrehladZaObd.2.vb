' Shows a per-period overview for a selected cash desk or payment agenda in a grid bound to a
' table with one text column and six decimal columns. The initializing constructor stores its
' arguments and opens a unit of work. Outside design mode it then calls PoInite, which binds the
' lookup to agendas or cash desks depending on the license, preselects the passed Guid and fills
' the year list. initAsData later binds the grid to TableStavy and loads header data. The grid's
' custom summaries come from the CelkStav and CelkStav2 fields rather than from row values.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Diagnostics.CodeAnalysis
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.SpolFun

Namespace EcoSun.Win.Pu
Partial Public Class uPanelPokladnaPrehladZaObd
    Inherits uPanelEmpty

    ''' <summary>
    ''' Holds the grid's column definitions and data; TableStavy adds the columns to it the first
    ''' time it is read.
    ''' </summary>
    Private _dataTableHelper As New DataTableHelper()

#Region "Inicializacia Stlpcov"

    Private ReadOnly Property TableStavy As DataTable
        Get
            ' The column check makes the setup run once, so later reads return the same DataSource
            ' without adding duplicate columns.
            If _dataTableHelper.Columns.Count = 0 Then
                ' The first column keeps the helper's default type, and the other six are decimal.
                _dataTableHelper.AddColumn(COLUMN_1_NAME)
                _dataTableHelper.AddColumn(COLUMN_2_NAME, eDataType.Decimal)
                _dataTableHelper.AddColumn(COLUMN_3_NAME, eDataType.Decimal)
                _dataTableHelper.AddColumn(COLUMN_4_NAME, eDataType.Decimal)
                _dataTableHelper.AddColumn(COLUMN_5_NAME, eDataType.Decimal)
                _dataTableHelper.AddColumn(COLUMN_6_NAME, eDataType.Decimal)
                _dataTableHelper.AddColumn(COLUMN_7_NAME, eDataType.Decimal)
            End If
            Return _dataTableHelper.DataSource
        End Get
    End Property

#End Region

#Region "Konstruktory"

    ''' <summary>
    ''' Pvotny konstruktor, NEPOUZIVAT!!! len kvoli generickosti.
    ''' </summary>
    Public Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().
    End Sub

    ''' <summary>
    ''' inicializacny konstruktor.
    ''' </summary>
    Public Sub New(lAppwin As AplikaciaWin, loPokladanaGuid As Guid, lakyTypVolam As Integer, lparentform As bXtraForm, lnadpis As String, origin As String)
        ' Toto volanie je vyžadované dizajnérom.
        MyBase.New(lparentform)

        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().
        InitializeComponent()
        ' PoInite matches this origin string to choose the agenda filter, so it must be set before
        ' PoInite runs.
        originAgenda = origin
        LayoutControlItem3.ContentVisible = False
        Nadpis = lnadpis
        Me.akyTypVolam = lakyTypVolam
        oPokladanaGuid = loPokladanaGuid
        Appwin = lAppwin
        ' In design mode no unit of work is created and the lookup and year list are not loaded.
        If Not Systemove.IsDesignMode Then
            Uow = New UnitOfWorkEcoSun(lAppwin.AplikaciaData)
            Me.PoInite()
        End If

        If CType(Uow.AplikaciaData, AplikaciaDataEcosun).Licencie.AppJU Then
            Me.LayoutControlItem6.Text = "Agenda"
        End If

    End Sub

#End Region

#Region "Init"

    Private Sub uPanelKartaPrehladPohyby_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Systemove.IsDesignMode Then
            'V prehlade za obdobie sa nedá prepočítať každé tvorí sumu za vybrané obdobie
            BSimpleButtonPrepocet.Enabled = False
        End If
    End Sub

    Private Sub PoInite()

        If CType(Me.Uow.AplikaciaData, AplikaciaDataEcosun).Licencie.AppJU Then
            Dim filter As CriteriaOperator = Nothing
            ' The origin picks one agenda code. For example, "Banka" limits the view to BPD, while
            ' any unmatched origin leaves the filter Nothing, so every agenda is listed.
            Select Case Me.originAgenda
                Case "InyPrijemVydaj"
                    filter = CriteriaOperator.Parse("Kod = ? ", eJUagenda.IVPP)
                Case "Pokladna"
                    filter = CriteriaOperator.Parse("Kod = ?  ", eJUagenda.PPD)
                Case "Banka"
                    filter = CriteriaOperator.Parse("Kod = ? ", eJUagenda.BPD)
                Case "SocialnyFond"
                    filter = CriteriaOperator.Parse("Kod = ? ", eJUagenda.FKSP_SF)
                Case Else
                    filter = Nothing
            End Select
            xpViewSun1 = CType(DataSpolFun.GetView(Of tAgendaPenaznyDennik)(Uow, filter, Nothing), XpViewSun)
            BindXpoLookupView(Me.pbLookUpEditXpcPokladna, "CisloNazov", xpViewSun1, String.Empty, New String() {"Cislo", "Nazov", "CisloNazov"}, Nothing, 0, -1, "EditValueObject")
        ElseIf CType(Me.Uow.AplikaciaData, AplikaciaDataEcosun).Licencie.AppPU Then
            xpViewSun1 = CType(DataSpolFun.GetView(Of tPokladna)(Uow, Nothing, Nothing), XpViewSun)
            BindXpoLookupView(Me.pbLookUpEditXpcPokladna, "CisloNazov", xpViewSun1, String.Empty, New String() {"Cislo", "Nazov", "CisloNazov"}, Nothing, 0, -1, "EditValueObject")
        End If
        ' The Guid is assigned after binding, so the lookup can match it against the loaded view.
        Me.pbLookUpEditXpcPokladna.EditValue = Me.oPokladanaGuid

        'Najprv naplnime roky
        NastavRoky(_dataTable, Me.BLookUpEditObdobie, CType(Me.Uow.AplikaciaData, AplikaciaDataEcosun).ROTDict.HlavneRoky, CType(Me.Uow.AplikaciaData, AplikaciaDataEcosun).ROT.AppRok.Rok)

    End Sub

#End Region

#Region "Premenne"

    Private CelkStav As Decimal = CDec(0)
    Private CelkStav2 As Decimal = CDec(0)

#End Region

#Region "Events"

    Private Sub GridView1_CustomSummaryCalculate(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs) Handles GridView1.CustomSummaryCalculate
        ' Rows whose FieldValue is Nothing leave TotalValue unchanged.
        If e.FieldValue IsNot Nothing Then
            Dim summaryItem As DevExpress.XtraGrid.GridColumnSummaryItem = CType(e.Item, DevExpress.XtraGrid.GridColumnSummaryItem)
            ' The COLUMN_4_NAME summary shows CelkStav, and every other custom summary shows
            ' CelkStav2. Both fields must be filled before the grid recalculates its summaries.
            If summaryItem.FieldName = COLUMN_4_NAME Then
                e.TotalValue = Me.CelkStav
            Else
                e.TotalValue = Me.CelkStav2
            End If

        End If
    End Sub

    Public Sub initAsData()
        ' The loaded flag is set before binding. The grid is initialized before its DataSource is
        ' assigned, and header data is loaded only after the table is bound.
        Me.loaded = True
        GridControl1.ForceInitialize()
        Me.GridControl1.DataSource = Me.TableStavy
        Me.NastavHlavickoveUdaje()
    End Sub


#End Region


End Class

End Namespace
