' Runs a grid panel of stock cards for one selected period, with a button or the R key to open a
' recapitulation dialog and digit keys to open card overviews. Before init, period-bound columns
' are registered with field names and captions carrying the current period; choosing another
' period later rewrites those names in place. Init order matters: the card-type selector is
' created in PoInit, and GetVybraneTypy reads it afterwards. The unit of work's period parameters
' are shared state between the column renaming and the period editor.
Option Compare Text

Imports DevExpress.Data
Imports DevExpress.Utils.Menu
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Criteria
Imports System.Linq.Expressions
Imports System.Windows.Forms


Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridRekapitulacia
    Inherits uPanelGrid

#Region "Init"

    ''' <summary>
    ''' Created in PoInit, so it is Nothing until then; GetVybraneTypy falls back to every card type
    ''' when it holds no selection.
    ''' </summary>
    Public VyberTypuKariet As VyberTypuKartyHelper

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    Public Overrides Sub PredInit()
        MyBase.PredInit()

        DajZmeneneStlpce()

    End Sub
    ''' <summary>
    ''' FixCriteria and DC_Postfix are set before the base PoInit runs, so the base sees them
    ''' already filled.
    ''' </summary>
    Public Overrides Sub PoInit()

        Me.PridajPolozkyNaHlavnyBar(BarFilter, 12)

        FixCriteria = Me.Criteria

        VyberTypuKariet = New VyberTypuKartyHelper(Me, BarEditItemTypKarty)

        Me.DC_Postfix = "rekapitulacia"
        MyBase.PoInit()
    End Sub

    ''' <summary>
    ''' Each call maps a base field to a period-suffixed field and caption, e.g. if ObdobieOdStr
    ''' were "03", StavObd becomes field "Stav03" with caption "Stav 03*"; the period change handler
    ''' later rewrites exactly these names.
    ''' </summary>
    Private Sub DajZmeneneStlpce()
        Dim lObdobieStr As String = Uow.ParamObjekt.ObdobieOdStr
        Dim lVsetkaObdobieStr As String = "*"

        Me.DoplnDoZamenStlpcov("PocHodnSklad", $"PocHodnSklad{lObdobieStr}", $"Poč.hodnota {lObdobieStr}{lVsetkaObdobieStr}", False)
        Me.DoplnDoZamenStlpcov("StavObd", $"Stav{lObdobieStr}", $"Stav {lObdobieStr}{lVsetkaObdobieStr}", False)
        Me.DoplnDoZamenStlpcov("VydajSklad", $"VydajSklad{lObdobieStr}", $"Výdaj {lObdobieStr}{lVsetkaObdobieStr}", False)
        Me.DoplnDoZamenStlpcov("PrijemSklad", $"PrijemSklad{lObdobieStr}", $"Príjem {lObdobieStr}{lVsetkaObdobieStr}", False)
        Me.DoplnDoZamenStlpcov("A_Hodnota", $"A_Hodnota{lObdobieStr}", $"Hodnota {lObdobieStr}{lVsetkaObdobieStr}", False)
        Me.DoplnDoZamenStlpcov("B_Hodnota", $"B_Hodnota{lObdobieStr}", $"Hodnota B {lObdobieStr}{lVsetkaObdobieStr}", False)
        Me.DoplnDoZamenStlpcov("Trzba", $"Trzba{lObdobieStr}", $"Tržba {lObdobieStr}{lVsetkaObdobieStr}", False)
        Me.DoplnDoZamenStlpcov("Marza", $"Marza{lObdobieStr}", $"Marža {lObdobieStr}{lVsetkaObdobieStr}", False)
        Me.DoplnDoZamenStlpcov("RozdielAB_", $"RozdielAB_{lObdobieStr}", $"Rozdiel AB {lObdobieStr}{lVsetkaObdobieStr}", False)
        Me.DoplnDoZamenStlpcov("VydajSkladMJ", $"VydajSkladMJ{lObdobieStr}", $"Výdaj MJ {lObdobieStr}{lVsetkaObdobieStr}", False)
        Me.DoplnDoZamenStlpcov("PrijemSkladMJ", $"PrijemSkladMJ{lObdobieStr}", $"Príjem MJ {lObdobieStr}{lVsetkaObdobieStr}", False)
        Me.DoplnDoZamenStlpcov("Katalog.CenaPriem", $"Katalog.CenaPriem{lObdobieStr}", $"Cena priem. {lObdobieStr}{lVsetkaObdobieStr}", False)
        Me.DoplnDoZamenStlpcov("Katalog.CenaPriemBezON", $"Katalog.CenaPriemBezON{lObdobieStr}", $"Cena priem.bez ON {lObdobieStr}{lVsetkaObdobieStr}", False)
        Me.DoplnDoZamenStlpcov("PocHodnSkladB", $"PocHodnSkladB{lObdobieStr}", $"Poč.hodnota B {lObdobieStr}{lVsetkaObdobieStr}", False)

        ' The variant columns are registered only when the Kaktus flag is set, and with True as
        ' the last argument instead of False.
        If oAplikaciaData.SpolocneAppData.Kaktus Then
            Me.DoplnDoZamenStlpcov("VariantyVE", $"VariantyVE{lObdobieStr}", $"VE variantov {lObdobieStr}{lVsetkaObdobieStr}", True)
            Me.DoplnDoZamenStlpcov("VariantyTrzba", $"VariantyTrzba{lObdobieStr}", $"Tržby variantov {lObdobieStr}{lVsetkaObdobieStr}", True)
            Me.DoplnDoZamenStlpcov("VariantyMarza", $"VariantyMarza{lObdobieStr}", $"Marža variantov {lObdobieStr}{lVsetkaObdobieStr}", True)
            Me.DoplnDoZamenStlpcov("VariantyA_Hodnota", $"VariantyA_Hodnota{lObdobieStr}", $"Hodnota variantov {lObdobieStr}{lVsetkaObdobieStr}", True)
        End If

    End Sub

    Private Sub BarButtonItemRekapitulacia_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemRekapitulacia.ItemClick
        ZobrazFormRekapitulacia()
    End Sub

    Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridControl.KeyDown
        ' Ctrl and Shift block the shortcut, and so does a disabled button, which RowCountChanged
        ' keeps disabled while the grid is empty.
        If Not e.Control AndAlso Not e.Shift AndAlso BarButtonItemRekapitulacia.Enabled Then
            If e.KeyCode = Keys.R Then
                ZobrazFormRekapitulacia()
            End If
        End If
    End Sub

    Private Sub ZobrazFormRekapitulacia()
        Dim lName As String = "Sklad.Cislo"
        Dim lForm As FormRekapitulacia

        ' When the user filters the warehouse column, only warehouses still present among the grid
        ' rows are loaded from the unit of work and passed on; otherwise the dialog is built
        ' without a warehouse list.
        If GridView.Columns(lName).Visible AndAlso GridView.Columns(lName).FilterInfo?.FilterCriteria IsNot Nothing Then
            Dim lVybraneSklady = GridView.DataController.GetUniqueColumnValues(lName, GridView.RowCount).ToList
            Dim lSkladyQuery = (From s As tSklad In New XPQuery(Of tSklad)(Uow)
                                Where lVybraneSklady.Contains(s.Cislo)
                                Select s).ToList
            lForm = New FormRekapitulacia(oAplikaciaWin, EditKarta, GetVybraneTypy, lSkladyQuery, Me)
        Else
            lForm = New FormRekapitulacia(oAplikaciaWin, EditKarta, GetVybraneTypy, Me)
        End If

        lForm.ShowDialog()
    End Sub

    Private Sub DataSourceChanged() Handles GridView.RowCountChanged
        BarButtonItemRekapitulacia.Enabled = GridView.RowCount > 0
    End Sub

    ''' <summary>
    ''' Returns either the selector's chosen keys or, when nothing is chosen, all eTypKarty names as
    ''' strings.
    ''' </summary>
    Private Function GetVybraneTypy() As Object()
        If VyberTypuKariet.VybraneKluce Is Nothing Then
            Return [Enum].GetNames(GetType(eTypKarty))
        Else
            Return VyberTypuKariet.VybraneKluce
        End If

    End Function
    ''' <summary>
    ''' The period editor is filled from the application's current period; a non-calendar year also
    ''' passes AppRok. Runs from the PoInitPanelu handler.
    ''' </summary>
    Private Sub NastavHodnotyFiltrovPanelu()
        Dim lObdobie As Integer = CType(Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie

        If CType(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.JeKalendarny Then
            SpolFun.NastavObdobia(_dataTable, BarEditItemObd, lObdobie, False)
        Else
            SpolFun.NastavObdobia(_dataTable, BarEditItemObd, lObdobie, False, CType(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok)
        End If

        BarEditItemObd.Visibility = BarItemVisibility.Always
    End Sub

    ''' <summary>
    ''' Passed to SpolFun.NastavObdobia together with the period editor; starts as Nothing.
    ''' </summary>
    Private _dataTable As DataTable = Nothing

    Private Sub BComboBoxEditObdoOd_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemObd.EditValueChanged
        Dim lPrm As ParametreObdobiaPreUow = CType(Me.DataSource.Session, UnitOfWorkEcoSun).ParamObjekt

        'pre zmenu nazvou stlpcov treba mat aj povodnu hodnotu periódy
        Dim lPovodneObdobieDo As Integer = lPrm.ObdobieDo
        Dim lPovodneObdobieDoStr As String = lPrm.ObdobieDoStr

        Dim lObdobieDo As Integer

        ' A value that CInt cannot convert keeps the previous period, so the column names stay
        ' consistent.
        Try
            lObdobieDo = CInt(BarEditItemObd.EditValue)
        Catch ex As Exception
            lObdobieDo = lPovodneObdobieDo
        End Try

        lPrm.ObdobieDo = lObdobieDo
        ' Od and Do are set to the same value, so the grid covers a single period, and
        ' ObdobieOdStr is already updated when the captions are rewritten below.
        lPrm.ObdobieOd = lObdobieDo

        Dim column As GridColumn
        For Each item As KeyValuePair(Of String, ChangeSunColumn) In ChangeColumnsDict
            column = item.Value.Column
            If column IsNot Nothing Then
                ' The two-digit old period inside the field name is swapped for the new one, e.g.
                ' going from 3 to 11 turns "Stav03" into "Stav11".
                column.FieldName = Replace(column.FieldName, lPovodneObdobieDo.ToString("00"), lObdobieDo.ToString("00"), , , CompareMethod.Text)
                column.Caption = Replace(column.Caption, lPovodneObdobieDoStr, lPrm.ObdobieOdStr, , , CompareMethod.Text)
            End If
        Next

    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Dim lBufferVyprazdnit = False

        Select Case keyData
            ' keyData carries modifier bits, so only unmodified digits fall in these ranges;
            ' subtracting the base key gives the digit, e.g. Keys.D3 - Keys.D0 = 3.
            Case Keys.D0 To Keys.D9
                BoloStlaceneCislo(lBufferVyprazdnit, Convert.ToInt32(keyData) - Keys.D0)

            Case Keys.NumPad0 To Keys.NumPad9
                BoloStlaceneCislo(lBufferVyprazdnit, Convert.ToInt32(keyData) - Keys.NumPad0)

        End Select

        If lBufferVyprazdnit Then
            ' VYMAZANIE CISLA Z BUFFERA - TAK LE
            msg = Nothing
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Opens an overview only when a row is focused, no incremental search text is pending, no
    ''' editor is open, and the focused column is not RucneZadaneMnozstvo, so digits typed there
    ''' stay as input; it then sets the flag that blanks the message.
    ''' </summary>
    Private Sub BoloStlaceneCislo(ByRef pVyprazdnitBuffer As Boolean, ByVal pAkeCislo As Integer)
        If GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
            Exit Sub
        End If

        Dim lHladaneText As String = GridView.GetIncrementalText

        If lHladaneText.IsEmpty() Then
            Dim obj As Object = GridView.ActiveEditor

            If obj Is Nothing AndAlso Not GridView.FocusedColumn.FieldName = "RucneZadaneMnozstvo" Then
                UkazPrehladyKarty(pAkeCislo)
                pVyprazdnitBuffer = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Without a focused card nothing opens. Inside a GridKarta with a parent document, the
    ''' document date's month is passed to the overview form; otherwise it is built without a month.
    ''' </summary>
    Private Sub UkazPrehladyKarty(lPrehladCislo As Integer)
        If EditKarta Is Nothing Then Exit Sub

        If Not oAplikaciaData Is Nothing Then
            Dim lFrm As FormKartaPrehlady
            If TypeOf ParentForm Is GridKarta AndAlso CType(ParentForm, GridKarta).ParentDoklad IsNot Nothing Then
                lFrm = New FormKartaPrehlady(oAplikaciaWin, EditKarta, CType(CType(ParentForm, GridKarta).ParentDoklad, tDokladFenrevelShop).Datum.Month, Me)
            Else
                lFrm = New FormKartaPrehlady(oAplikaciaWin, EditKarta, Me)
            End If
            lFrm.UkazPrehladyKarty(lPrehladCislo)
        End If
    End Sub
#End Region

#Region "Udalosti"

    Private Sub uPanelGridRekapitulacia_PoInitPanelu(PanelGrid As uPanelGrid) Handles MyBase.PoInitPanelu
        NastavHodnotyFiltrovPanelu()
    End Sub

    ''' <summary>
    ''' These buttons use the same overview numbers as the digit keys, so button 1 matches pressing
    ''' 1.
    ''' </summary>
    Private Sub BarButtonItemZobrazitPrehlady_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazitPrehlady.ItemClick
        UkazPrehladyKarty(1)
    End Sub

    Private Sub BarButtonItemZobrazitPrehlad_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazitPrehlad.ItemClick
        UkazPrehladyKarty(2)
    End Sub

    Private Sub BarButtonItemZobrazitPriemCeny_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazitPriemCeny.ItemClick
        UkazPrehladyKarty(3)
    End Sub

    Private Sub BarButtonItemZobrazitPohybyAdv_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazitPohybyAdv.ItemClick
        UkazPrehladyKarty(5)
    End Sub

    Private Sub BarButtonItemZobrazitStavyPoSkladoch_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazitStavyPoSkladoch.ItemClick
        UkazPrehladyKarty(6)
    End Sub

    ''' <summary>
    ''' Sorting by Katalog.Cislo is set up with Sklad.Cislo as well; no other column gets handling
    ''' here, and the base override is not called.
    ''' </summary>
    Protected Overrides Sub OnColumnSorting(column As GridColumn)
        Select Case column.FieldName
            Case "Katalog.Cislo"
                SetColumnSorting(column, "Sklad.Cislo")
        End Select
    End Sub
#End Region


    Public Overrides Property KontrolovatChybneSumare As Boolean = True

    ''' <summary>
    ''' Nothing when no row is focused; CType throws if the focused object is not a tKarta.
    ''' </summary>
    Public ReadOnly Property EditKarta As tKarta
        Get
            If FocusedObject Is Nothing Then Return Nothing
            Return CType(FocusedObject, tKarta)
        End Get
    End Property

End Class
End Namespace
