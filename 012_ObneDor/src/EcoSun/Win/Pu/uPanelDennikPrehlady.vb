' Shows a summary grid of journal entries (tDennik), totalled either by document kind or by
' document kind and number, with debit, credit and their difference as preformatted text. The
' constructor stores the period, the optional criteria and the mode value akyTypVolam. initAsData
' then binds the grid and runs one of two aggregation routines, the per-kind one when the mode is
' 1. Both routines read the batch collection of a parent FormHlavnaKnihaPrehlady when there is
' one, and otherwise query the panel's own unit of work. They filter, group and refill the one
' shared DataTable. The Load handler and the print button adapt captions and the title to the same
' mode.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports System.Linq.Expressions
Imports DevExpress.Data.Linq
Imports DevExpress.Data.Linq.Helpers

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Data


Namespace EcoSun.Win.Pu
Public Class uPanelDennikPrehlady
    Inherits uPanelEmpty

    ' nazvy stlpcov
    Friend Const COLUMN_1_NAME As String = "Popis1"
    Friend Const COLUMN_2_NAME As String = "Popis2"
    Friend Const COLUMN_3_NAME As String = "MaDat"
    Friend Const COLUMN_4_NAME As String = "Dal"
    Friend Const COLUMN_5_NAME As String = "Rozdiel"
    ''' <summary>
    ''' Custom numeric format with a literal leading space, so 1234.5 becomes " 1,234.50" using the
    ''' current culture's separators.
    ''' </summary>
    Private Const FormatPoliDecimal As String = "{0: #,##0.00}"

    ''' <summary>
    ''' Backing table for the grid; both aggregation routines clear and refill it rather than
    ''' creating a new one.
    ''' </summary>
    Private _dataTableHelper As New DataTableHelper()

    Private Uow As UnitOfWorkEcoSun

    Public AplikaciaWin As AplikaciaWin

    Private oParamObjekt As ParametreObdobiaPreUow

    Dim akyTypVolam As Integer

    Public oucet As String
    Public ohs As tHS
    Dim popis As String
    Private custcriteria As CriteriaOperator

    Private Property _KolekciaDavka As XPCollectionSun(Of tDennik)

    ''' <summary>
    ''' Takes the collection from the parent form on the first read where that form is a
    ''' FormHlavnaKnihaPrehlady and caches it. Under any other parent it stays Nothing, so the
    ''' routines fall back to querying Uow.
    ''' </summary>
    Private ReadOnly Property KolekciaDavka As XPCollectionSun(Of tDennik)
        Get
            If TypeOf Me.ParentForm Is FormHlavnaKnihaPrehlady Then
                If _KolekciaDavka Is Nothing Then
                    _KolekciaDavka = CType(Me.ParentForm, FormHlavnaKnihaPrehlady).KolekciaDavka
                End If
            End If
            Return _KolekciaDavka
        End Get
    End Property

    ' tabulka stavov

    Dim xpViewSun1 As XpViewSun

    Private _dataTableObdo As DataTable = Nothing

    Private ReadOnly Property TableStavy() As DataTable
        Get
            ' Columns are added only while none exist, so reading TableStavy repeatedly never
            ' duplicates them. Every column is a string, which is why amounts are formatted before
            ' insertion.
            If _dataTableHelper.Columns.Count = 0 Then
                _dataTableHelper.AddColumn(COLUMN_1_NAME, eDataType.String)
                _dataTableHelper.AddColumn(COLUMN_2_NAME, eDataType.String)
                _dataTableHelper.AddColumn(COLUMN_3_NAME, eDataType.String)
                _dataTableHelper.AddColumn(COLUMN_4_NAME, eDataType.String)
                _dataTableHelper.AddColumn(COLUMN_5_NAME, eDataType.String)
            End If
            Return _dataTableHelper.DataSource
        End Get
    End Property

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal lAppwin As AplikaciaWin, ByVal lParamObjekt As ParametreObdobiaPreUow, ByVal lucet As String, ByVal lhs As tHS, ByVal lcustcriteria As CriteriaOperator, ByVal lpopis As String, ByVal lakyTypVolam As Integer, ByVal lparentform As bXtraForm, ByVal lnadpis As String)
        MyBase.New(lparentform)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.Nadpis = lnadpis

        ' Add any initialization after the InitializeComponent() call.
        Me.oucet = lucet
        Me.popis = lpopis
        Me.ohs = lhs
        Me.EmptySpaceItem1.Text = Me.popis

        Me.akyTypVolam = lakyTypVolam

        ' Builds a new parameter object from the caller's dates instead of keeping a reference to
        ' the caller's instance.
        Me.oParamObjekt = New ParametreObdobiaPreUow(lParamObjekt.ObdobieOd, lParamObjekt.ObdobieDo)
        Me.custcriteria = lcustcriteria
        Me.AplikaciaWin = lAppwin
        ' In the designer no unit of work is created, so the panel can be rendered without
        ' application data.
        If Not Systemove.IsDesignMode Then
            Uow = New UnitOfWorkEcoSun(lAppwin.AplikaciaData)
            PoInite()
        End If

    End Sub

    Private Sub uPanelKartaPrehladPohyby_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not (Systemove.IsDesignMode) Then

            ' In mode 1 rows carry no document number, so GridColumn6 is hidden through
            ' VisibleIndex -1.
            If Me.akyTypVolam = 1 Then
                GridColumn6.VisibleIndex = -1
                GridColumn1.Caption = "Druh dokladu"
            Else
                GridColumn6.Caption = "Číslo dokladu"
                GridColumn1.Caption = "Druh dokladu"
            End If

        End If
    End Sub

    Private Sub PoInite()
    End Sub

    Public Sub initAsData()
        ' Set before aggregating, because both routines exit at once while loaded is false and
        ' therefore do nothing until initAsData has run.
        loaded = True

        Me.GridControl1.ForceInitialize()
        Me.GridControl1.DataSource = TableStavy

        If (Me.akyTypVolam = 1) Then

            NapocitajPoDruhoch()
        Else

            NapocitajPoDokladoch()
        End If

    End Sub

    Private Sub NapocitajPoDokladoch()

        If Not Me.loaded Then Exit Sub

        ' The grid is unbound before the rows are cleared and is rebound afterwards, so it does
        ' not display a table that is being rebuilt.
        Me.GridControl1.DataSource = Nothing
        Me._dataTableHelper.RemoveAllRows()

        Dim xpqDoklady = New XPQuery(Of tDennik)(Uow)

        Dim lqdokladyMer As IQueryable(Of tDennik)
        If KolekciaDavka Is Nothing Then
            lqdokladyMer = From qdoklady In xpqDoklady Select qdoklady
        Else

            ' With a batch collection the query runs in memory; AsQueryable keeps the type the
            ' same, so the same AppendWhere filtering works on both sources.
            lqdokladyMer = (From qdoklady In KolekciaDavka Select qdoklady).AsQueryable()
        End If

        If Not Me.custcriteria Is Nothing Then
            Dim conerter = New CriteriaToExpressionConverter()
            ' The criteria operator is converted to a LINQ expression and appended as a Where on
            ' whichever source was chosen.
            lqdokladyMer = DirectCast(lqdokladyMer.AppendWhere(conerter, Me.custcriteria), IQueryable(Of tDennik))
        End If

        ' Sorts by kind, then number, and groups on the pair, summing MaDat and Dal per group. For
        ' example, two rows of kind X number 5 with MaDat 100 and 50 and Dal 0 and 30 give one
        ' row: 150.00, 30.00, 120.00.
        Dim vysledok =
            lqdokladyMer.OrderBy(Function(doklady) doklady.DruhDokladu.Druh).ThenBy(Function(doklady) doklady.CisloDokladu) _
       .GroupBy(Function(ke As tDennik) New With {Key .Druh = ke.DruhDokladu.Druh, Key .CisloDokladu = ke.CisloDokladu}) _
       .Select(Function(ke) New With {.Druh = ke.Key.Druh, .CisloDokladu = CType(ke.Key.CisloDokladu, Long), .sMadatS = (From doklady In ke Select doklady.MaDat).Sum, .sDalS = (From doklady In ke Select doklady.Dal).Sum}).ToList

        ' An empty result leaves the table with no rows, but the grid is still rebound below.
        If vysledok.Count > 0 Then
            For Each item In vysledok

                _dataTableHelper.AddRow(item.Druh, item.CisloDokladu.ToString, String.Format(FormatPoliDecimal, item.sMadatS), String.Format(FormatPoliDecimal, item.sDalS), String.Format(FormatPoliDecimal, item.sMadatS - item.sDalS))

            Next
        End If

        'naplnenie dat

        Me.GridControl1.DataSource = TableStavy
        Me.GridControl1.Refresh()

    End Sub

    Private Sub NapocitajPoDruhoch()

        If Not Me.loaded Then Exit Sub

        Me.GridControl1.DataSource = Nothing
        Me._dataTableHelper.RemoveAllRows()

        Dim xpqDoklady = New XPQuery(Of tDennik)(Uow)

        Dim lqdokladyMer As IQueryable(Of tDennik)
        If KolekciaDavka Is Nothing Then
            lqdokladyMer = From qdoklady In xpqDoklady Select qdoklady
        Else

            lqdokladyMer = (From qdoklady In KolekciaDavka Select qdoklady).AsQueryable()
        End If

        If Not Me.custcriteria Is Nothing Then
            Dim conerter = New CriteriaToExpressionConverter()
            lqdokladyMer = DirectCast(lqdokladyMer.AppendWhere(conerter, Me.custcriteria), IQueryable(Of tDennik))
        End If

        ' Groups on kind alone, so entries with different document numbers merge into one row, and
        ' the number column is left as String.Empty.
        Dim vysledok =
            lqdokladyMer.OrderBy(Function(doklady) doklady.DruhDokladu.Druh) _
       .GroupBy(Function(doklady) doklady.DruhDokladu.Druh, Function(doklady) doklady) _
       .Select(Function(ke) New With {.Druh = ke.Key, .sMadatS = (From doklady In ke Select doklady.MaDat).Sum, .sDalS = (From doklady In ke Select doklady.Dal).Sum}).ToList

        If vysledok.Count > 0 Then
            For Each item In vysledok

                _dataTableHelper.AddRow(item.Druh, String.Empty, String.Format(FormatPoliDecimal, item.sMadatS), String.Format(FormatPoliDecimal, item.sDalS), String.Format(FormatPoliDecimal, item.sMadatS - item.sDalS))

            Next
        End If

        'naplnenie dat

        Me.GridControl1.DataSource = TableStavy
        Me.GridControl1.Refresh()

    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Dim str As String
        ' The print title follows the same mode value that chose the aggregation in initAsData.
        If Me.akyTypVolam = 1 Then
            str = "Prehľad denníka po druhoch dokladu"
        Else
            str = "Prehľad denníka po dokladoch"
        End If
        PrintComponenet(Me.BLayoutControl1, str, True)
    End Sub

End Class
End Namespace
