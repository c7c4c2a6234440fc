' Lets the user pair fiscal journal entries, passed in by the caller, with stored tParagon
' records, and close a chosen record with an entry's data. Each focus change in the journal grid
' reruns PredajNacitaj. It lists open records whose total equals the entry's Sumar and whose
' EfoxID is empty or equal to the entry's ID, and colors green those already tied to it. One
' UnitOfWorkEcoSun, created on load, serves every query and save. UzBolLoad keeps focus events
' fired before load finishes from querying, and load runs the first query itself.
Option Compare Text
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Fenrevel.ShopServisZurnal
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.XpoEventsArgsObneDor
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.FiscalEcoSun
Imports DevExpress.XtraGrid.Views.Grid

Namespace EcoSun.Win.Fenrevel
Public Class ShopServisZurnal
    Inherits bXtraForm

    ''' <summary>
    ''' Set only after Load completes, so binding the journal grid during load cannot trigger a
    ''' query through FocusedRowChanged.
    ''' </summary>
    Private UzBolLoad As Boolean
    Private Fiscal As FiscalEcoSun
    Private Zurnal As List(Of BinaryJournalItem)
    Private Uow As UnitOfWorkEcoSun

#Region "Properties"
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property
#End Region

    Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The icon is taken from pParentForm, so this overload needs a parent form; the journal list
    ''' is kept as given and bound on load.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form, pFiscal As FiscalEcoSun, pZoznam As List(Of BinaryJournalItem))
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Me.Icon = pParentForm.Icon
        Fiscal = pFiscal
        Zurnal = pZoznam
    End Sub

    Private Sub InicializaciaDesign()
        With BGridViewZurnal
            .OptionsSelection.EnableAppearanceFocusedCell = False
            .OptionsSelection.EnableAppearanceFocusedRow = False
            .FocusRectStyle = DrawFocusRectStyle.RowFocus
        End With
        With BGridViewPredaj
            .OptionsSelection.EnableAppearanceFocusedCell = False
            .OptionsSelection.EnableAppearanceFocusedRow = False
            .FocusRectStyle = DrawFocusRectStyle.RowFocus
        End With
    End Sub
    ''' <summary>
    ''' The unit of work must exist before PredajNacitaj queries for the row focused after binding.
    ''' </summary>
    Private Sub InicializaciaData()
        Uow = New UnitOfWorkEcoSun(ADE)
        BGridControlZurnal.DataSource = Zurnal
        PredajNacitaj()
    End Sub

    ''' <summary>
    ''' Returns Nothing when no row is focused or the list is empty; callers check for that before
    ''' use.
    ''' </summary>
    Private Function VratZurnalItem() As BinaryJournalItem
        Return BGridViewZurnal.GetRow(BGridViewZurnal.FocusedRowHandle)
    End Function

    Private Function VratParagon() As tParagon
        Return BGridViewPredaj.GetRow(BGridViewPredaj.FocusedRowHandle)
    End Function

    ''' <summary>
    ''' Clears any earlier condition, so only one entry's rows are green at a time; for ID A1 the
    ''' expression is [EfoxID] = 'A1'.
    ''' </summary>
    Private Sub ZvyrazniEFoxID(pID As String)
        Dim Styl As New StyleFormatCondition
        With Styl
            .ApplyToRow = True
            .Appearance.ForeColor = Color.Green
            .Appearance.Options.UseForeColor = True
            .Condition = FormatConditionEnum.Expression
            .Expression = String.Format("[{0}] = '{1}'", NameOf(tParagon.EfoxID), pID)
        End With
        BGridViewPredaj.FormatConditions.Clear()
        BGridViewPredaj.FormatConditions.Add(Styl)
    End Sub
    ''' <summary>
    ''' Example: an entry with Sumar 12.50 and ID A1 lists open records totalling 12.50 with no
    ''' EfoxID or with A1, and the A1 rows turn green.
    ''' </summary>
    Private Sub PredajNacitaj()
        Dim kor As BinaryJournalItem = VratZurnalItem()
        If kor Is Nothing Then Exit Sub
        Dim ZoznamParagonov As List(Of tParagon) = (From par As tParagon In New XPQuery(Of tParagon)(Uow)
                                                   Where par.DokladDennejUzavierkyExistuje = False _
                                                    AndAlso
                                                    (par.Celkom = kor.Sumar) _
                                                    AndAlso
                                                    (par.EfoxID = kor.ID OrElse String.IsNullOrEmpty(par.EfoxID) = True)
                                                   Select par).ToList
        BGridControlPredaj.DataSource = ZoznamParagonov
        ZvyrazniEFoxID(kor.ID)
    End Sub

    Private Sub ShopServisZurnal_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub
        InicializaciaDesign()
        InicializaciaData()
        UzBolLoad = True
    End Sub

    Private Sub BSimpleButtonZatvorit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZatvorit.Click
        Me.Close()
    End Sub

    Private Sub BGridViewZurnal_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles BGridViewZurnal.FocusedRowChanged
        If UzBolLoad = False Then Exit Sub
        PredajNacitaj()
    End Sub

    ''' <summary>
    ''' Copies the focused entry's number, closure number, time and ID into the focused record, then
    ''' reloads the lower grid.
    ''' </summary>
    Private Sub BSimpleButtonUzatvoritData_Click(sender As Object, e As EventArgs) Handles BSimpleButtonUzatvoritData.Click
        Dim kor As BinaryJournalItem = VratZurnalItem()
        Dim pred As tParagon = VratParagon()
        If pred Is Nothing Or kor Is Nothing Then Exit Sub
        ' A record already in state U gets a warning and is left unchanged.
        If pred.Stav = "U"c Then
            Info.Vystraha("Bloček je už uzatvorený!")
            Exit Sub
        End If
        ' Counts records holding this ID in any state; any match requires the user's consent
        ' before a duplicate is written.
        Dim Pocet As Integer = (From par As tParagon In New XPQuery(Of tParagon)(Uow)
                                Where par.EfoxID = kor.ID).Count
        If Pocet > 0 Then
            If Info.Yn(String.Format("EFox ID ""{0}"" už v dátach existuje, skutočne zapísať duplicitu?", kor.ID)) = False Then
                Exit Sub
            End If
        End If
        pred.Stav = "U"c
        pred.CisloDokladu = kor.Cislo
        pred.CisloUzavierky = kor.CisloDU
        pred.DatumUzatvorenia = kor.DatumCas
        pred.EfoxID = kor.ID
        pred.TlacEfox = 1 'ak EFox uzatvoruje, tak ho v buducnosti netreba vobec, treba mu dat popravde 1
        ' Committed before the reload, so the refreshed list shows the record with its new EfoxID.
        pred.SaveAndCommit()
        PredajNacitaj()
    End Sub
End Class
End Namespace
