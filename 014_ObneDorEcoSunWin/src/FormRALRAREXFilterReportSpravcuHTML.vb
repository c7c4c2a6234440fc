' Dialog that lets the user pick an organization and a date range, previews the matching tPraca
' records in a read-only grid, and returns the choices plus the Oids of the listed records. Load
' configures the grid, fills default dates and enables filtering, after which every editor change
' reapplies the filter through Filtruj. The Create button validates, copies the editor values into
' the read-only properties and closes with OK.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class FormRALRAREXFilterReportSpravcuHTML

    Inherits bXtraForm

    ''' <summary>
    ''' Stays False until Load calls Filtruj(True), so change events raised while the default dates
    ''' are set leave the filter untouched.
    ''' </summary>
    Dim BolLoad As Boolean
    Private ReadOnly DataSource As XPServerCollectionSourceSun
    Private ReadOnly FixedFilterCriteria As CriteriaOperator
    Private ReadOnly Uow As UnitOfWorkEcoSun
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal pAppWin As AplikaciaWin, ByVal pDataSource As XPServerCollectionSourceSun, ByVal pParentForm As Form)

        ' Toto volanie je vyžadované návrhárom.
        MyBase.New(pAppWin)
        InitializeComponent()
        Icon = pParentForm.Icon

        Uow = pDataSource.Session
        FixedFilterCriteria = pDataSource.FixedFilterCriteria
        ' A separate source on the caller's session, so narrowing its filter never alters the
        ' caller's source, while the caller's fixed filter stays the base of every filter set
        ' here.
        DataSource = New XPServerCollectionSourceSun(Uow, GetType(tPraca), FixedFilterCriteria, False)


        ' The lookup uses the same unit of work, so the selected tOrganizacia belongs to the same
        ' session as the listed records.
        BindXpoGridLookup(BGridLookUpEditOrganizacia, "Nazov", New XPServerCollectionSourceSun(Uow, GetType(tOrganizacia)), Nothing, SpolFunES.GetStlpceOrganizacia(AplikaciaData), Nothing, 0, "")
    End Sub

    Private _Zoznam As List(Of Guid)

    ''' <summary>
    ''' Vráti zoznam OID vybraných záznamov v prefiltrovanom grid panely
    ''' </summary>
    ''' <param name="pNacitat"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Zoznam(Optional ByVal pNacitat As Boolean = False) As List(Of Guid)
        Get
            ' Rebuilt only when nothing is cached yet or the caller passes True; otherwise the
            ' list reflects the grid as it was at the last rebuild.
            If _Zoznam Is Nothing Or pNacitat Then
                _Zoznam = New List(Of Guid)
                For i = 0 To UPanelGridVyjazdFilter.GridView.DataRowCount - 1
                    Dim oXpPrac As tPraca = UPanelGridVyjazdFilter.GridView.GetRow(i)
                    _Zoznam.Add(oXpPrac.Oid)
                Next
            End If

            Return _Zoznam
        End Get
    End Property

    Private _Organizacia As tOrganizacia

    Public ReadOnly Property Organizacia As tOrganizacia
        Get
            Return _Organizacia
        End Get
    End Property

    Private _DatumOd As Date

    Public ReadOnly Property DatumOd As Date
        Get
            Return _DatumOd
        End Get
    End Property

    Private _DatumDo As Date

    Public ReadOnly Property DatumDo As Date
        Get
            Return _DatumDo
        End Get
    End Property

    Private Sub Filtruj(Optional ByVal pLoad As Boolean = False)
        Dim oOrg As tOrganizacia = Nothing
        Dim oCriteriaOrg As CriteriaOperator = Nothing
        Dim oCriteriaDatum As CriteriaOperator = Nothing

        If pLoad Then
            BolLoad = True
        End If


        If BolLoad Then

            If DataSpolFun.MaHodnotu(BGridLookUpEditOrganizacia.EditValue) Then
                oOrg = BGridLookUpEditOrganizacia.EditValue
            End If

            If oOrg IsNot Nothing Then
                oCriteriaOrg = CriteriaOperator.Parse($"{NameOf(tPraca.Organizacia)} = ?", oOrg.Oid)
            End If

            ' The date condition is added only when both bounds are set; with either one empty, no
            ' date restriction applies.
            If DataSpolFun.MaHodnotu(BDateEditDatumOd.EditValue) AndAlso
                DataSpolFun.MaHodnotu(BDateEditDatumDo.EditValue) Then
                ' GetDate drops the time part, so both ends are whole inclusive days: 1 March to
                ' 31 March keeps a record starting 31 March at 23:00.
                oCriteriaDatum = CriteriaOperator.Parse($"(GetDate({NameOf(tPraca.DatumZaciatok)}) >= ?) And (GetDate({NameOf(tPraca.DatumZaciatok)}) <= ?)", BDateEditDatumOd.DateTime.Date, BDateEditDatumDo.DateTime.Date)
            End If

            ' Combines the caller's fixed filter with whichever of the two optional conditions
            ' were built.
            DataSource.FixedFilterCriteria = FixedFilterCriteria And oCriteriaOrg And oCriteriaDatum

        End If
    End Sub

    Private Function Validacia() As Boolean
        If Not DataSpolFun.MaHodnotu(BGridLookUpEditOrganizacia.EditValue) Then
            Info.Vystraha(My.Resources.Pro_FormRALRAREXFilterReportSpravcuHTML_NieJeZadanaOrganizacia)
            BGridLookUpEditOrganizacia.Select()
            Return False
        End If

        If Not DataSpolFun.MaHodnotu(BDateEditDatumOd.EditValue) Then
            Info.Vystraha(My.Resources.Pro_FormRALRAREXFilterReportSpravcuHTML_NieJeZadanyDatumOd)
            BDateEditDatumOd.Select()
            Return False
        End If

        If Not DataSpolFun.MaHodnotu(BDateEditDatumDo.EditValue) Then
            Info.Vystraha(My.Resources.Pro_FormRALRAREXFilterReportSpravcuHTML_NieJeZadanyDatumDo)
            BDateEditDatumDo.Select()
            Return False
        End If

        ' True rebuilds the list from the grid as currently filtered; the next check reuses it
        ' without reloading.
        If Zoznam(True).Count = 0 Then
            Info.Vystraha(My.Resources.Pro_FormRALRAREXFilterReportSpravcuHTML_ZiadneDataPreExport)
            Return False
        End If

        ' Confirmation is asked from 100 records upward; exactly 99 passes silently.
        If Zoznam(False).Count > 99 Then
            If Not Info.Yn($"Spustiť reporty správcu ako HTML na {Zoznam(False).Count} záznamoch?") Then
                Return False
            End If
        End If


        Return True
    End Function


    Private Sub InicializaciaData()

        UPanelGridVyjazdFilter.NechcemOznacX = True
        UPanelGridVyjazdFilter.NovyDisabled = True
        UPanelGridVyjazdFilter.VymazDisabled = True
        UPanelGridVyjazdFilter.VypniEdit = True
        UPanelGridVyjazdFilter.NechcemNovyDvojklik = True
        UPanelGridVyjazdFilter.NieBaseGridDvojklik = True
        UPanelGridVyjazdFilter.ZobrazitBarNadpis = False
        UPanelGridVyjazdFilter.SchovajToolbar(False)

        UPanelGridVyjazdFilter.DC_Postfix = "RALRAREX"
        UPanelGridVyjazdFilter.InitAsParent(DataSource, Nothing, AplikaciaWin, False, False)
    End Sub

    Private Sub InicializaciaDesign()
        If BDateEditDatumOd.DateTime.IsEmpty() Then
            ' Defaults span the first day of the current year to the last day of the current
            ' month, for example 1 January to 30 April in April.
            BDateEditDatumOd.DateTime = New Date(Now.Year, 1, 1)
        End If
        If BDateEditDatumDo.DateTime.IsEmpty() Then
            BDateEditDatumDo.DateTime = New Date(Now.Year, Now.Month, Date.DaysInMonth(Now.Year, Now.Month))
        End If
    End Sub

    ''' <summary>
    ''' The grid is bound before filtering, and defaults are set before Filtruj(True), so the first
    ''' filter already uses them.
    ''' </summary>
    Private Sub FormRALRAREXFilterReportSpravcuHTML_Load(sender As Object, e As EventArgs) Handles Me.Load
        InicializaciaData()
        InicializaciaDesign()
        Filtruj(True)
    End Sub

    Private Sub BSimpleButtonVytvorit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVytvorit.Click
        If Not Validacia() Then
            Exit Sub
        End If

        ' Copied only after validation passes, so a cancelled dialog leaves the properties at
        ' their defaults.
        _Organizacia = BGridLookUpEditOrganizacia.EditValue
        _DatumOd = BDateEditDatumOd.DateTime.Date
        _DatumDo = BDateEditDatumDo.DateTime.Date

        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub

    Private Sub BGridLookUpEditOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditOrganizacia.EditValueChanged, BDateEditDatumDo.EditValueChanged, BDateEditDatumOd.EditValueChanged
        Filtruj()
    End Sub


End Class
