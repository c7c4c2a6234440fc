' Adds tKarta-specific behaviour to the uPanelGrid base: file export and import, warehouse
' selection, an organization toolbar and load-time toolbar setup. Warehouse state comes from a
' VyberSkladuHelper that is created on first read and then shared by the criteria, key and number
' properties. The organization toolbar fills its lookup only on first display. Picking an
' organization pushes it into the CenyNaKarte helper object of the panel's unit of work and then
' refreshes the grid.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports System.Data.SqlClient
Imports ObneDor.Fw.Base
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Data.Specialize
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridKarta
	Inherits uPanelGrid


#Region "Export a import pre FrontOffice"

    ''' <summary>
    ''' Auto-implemented override that only stores the assigned value.
    ''' </summary>
    Public Overrides Property KontrolovatChybneSumare As Boolean

    Public Overrides Property ExportImport As Boolean


    ''' <summary>
    ''' Passes the tKarta type and this panel so the shared routine knows which entity to write;
    ''' import below mirrors it.
    ''' </summary>
    Public Overrides Sub ExportDoSuboru()
        Call SpolFunES.ExportDoSuboru(GetType(tKarta), Me)
    End Sub

    Public Overrides Sub ImportZoSuboru()
        Call SpolFunES.ImportZoSuboru(GetType(tKarta), Me)
    End Sub
#End Region

#Region "Declaration"

    Public ReadOnly Property CriteriaVyberSkladu As DevExpress.Data.Filtering.CriteriaOperator
        Get
            ' Reading this goes through the lazy getter, so it also creates the helper on first
            ' use.
            Return VyberSkladuHelper?.CriteriaVyber
        End Get
    End Property

    Public ReadOnly Property VybranySkladOid As Guid
        Get
            ' A key of Nothing converts to Guid.Empty; a key of any other type throws
            ' InvalidCastException.
            Return CType(VyberSkladuHelper.VybranyKluc, Guid)
        End Get
    End Property

#End Region

    Private WithEvents Remote As RemoteDataEcoSun

    Public WithEvents PomObjPreGridSkladoveKarty As OdkladaciObjektKariet

#Region "FormManagement"

#End Region

#Region "BarbuttonOrganizacie"

    Public Sub ZobrazToolbarOrganizacie(zobraz As Boolean)
        ' Columns and data source are set only while DataSource is still Nothing, so repeated
        ' calls add no duplicate columns; visibility is applied on every call.
        If zobraz And RepositoryItemSearchLookUpEditOrganizacie.DataSource Is Nothing Then
            With RepositoryItemSearchLookUpEditViewOrganizacie.Columns
                .Add(New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "Nazov", .VisibleIndex = 0})
                .Add(New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "ICO", .VisibleIndex = 1})
            End With

            ' Server-mode source over tOrganizacia, built on a new unit of work rather than the
            ' panel's Uow.
            Dim SSP As New XPServerCollectionSourceSun(New Data.UnitOfWorkEcoSun(oAplikaciaData), GetType(tOrganizacia))
            RepositoryItemSearchLookUpEditOrganizacie.DataSource = SSP
        End If

        BarOrganizacie.Visible = zobraz
    End Sub

    Private Sub BarEditItemOrganizacie_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemOrganizacie.EditValueChanged
        Dim uowEcoSun = TryCast(Uow, UnitOfWorkEcoSun)

        ' The change is ignored unless Uow is a UnitOfWorkEcoSun holding a CenyNaKarte object.
        Dim dataSource = TryCast(uowEcoSun?.PomocnyObjekt, CenyNaKarte)
        If dataSource IsNot Nothing Then
            ' An empty editor gives Guid.Empty, which passes Nothing to NastavData; the Oid is
            ' stored before NastavData runs, and the grid refreshes last so it shows the new data.
            Dim Oid = CType(BarEditItemOrganizacie.EditValue, Guid)
            Dim org = If(Oid = Guid.Empty, Nothing, uowEcoSun.FindObjectByOid(Of tOrganizacia)(Oid, False))
            dataSource.OidOrganizacie = Oid
            dataSource.NastavData(org)

            RefreshGrid()
        End If

    End Sub

    Public Overrides Sub SetBarBackgroundColor()
        MyBase.BarBackgroundColor = Konstanty.BackColorKarty
    End Sub


#End Region

#Region "Nastavenie sklad"

    ''' <summary>
    ''' Vráti zoznam skladov, ktoré má užívateľ nastavené v parametroch obchodných prípadov pre karty a pod.
    ''' </summary>
    ''' <returns></returns>
    Private ReadOnly Property ZoznamSkladov As List(Of ListSklad)
        Get
            ' Built once and cached, so later changes to loidsklad or the price parameters have no
            ' effect while the cache is set.
            If _ZoznamSkladov Is Nothing Then _ZoznamSkladov = DajZoznamSkladov(loidsklad, Uow, ParametrePreCeny.ZakazZmenySkladu, RezimAplikacia)
            Return _ZoznamSkladov
        End Get
    End Property

#End Region

#Region "Vyber skladu"


    Protected WithEvents _VyberSkladuHelper As VyberSkladuToolbarHelper

    Public ReadOnly Property VyberSkladuHelper As VyberSkladuToolbarHelper
        Get
            ' ParametrePreCeny is read only at this first creation.
            If _VyberSkladuHelper Is Nothing Then _VyberSkladuHelper = New VyberSkladuToolbarHelper(Me, BarEditItemSklad, ParametrePreCeny)
            Return _VyberSkladuHelper
        End Get
    End Property

    Public ReadOnly Property AktualnySkladCislo As String
        Get
            Dim sklad As String = String.Empty
            ' Yields an empty string when nothing is selected.
            Dim polozka = CType(VyberSkladuHelper.GetVybranySklad, SkladItem)
            If polozka IsNot Nothing Then sklad = polozka.Cislo
            Return sklad
        End Get
    End Property
#End Region

    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            ' Throws InvalidCastException if the application data is of another type; the same
            ' holds for AWE below.
            Return CType(oAplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Private ReadOnly Property AWE As AplikaciaWinEcoSun
        Get
            Return CType(oAplikaciaWin, AplikaciaWinEcoSun)
        End Get
    End Property

    Private Sub uPanelGrid_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skipped in the designer; the parent form must be a bXtraForm.
        If Not Systemove.IsDesignMode Then
            Me.PridajPolozkyNaHlavnyBar(BarTlacitka, 2)
            Me.PridajPolozkyNaHlavnyBar(BarFunkcie, 13)
            If DirectCast(ParentForm, bXtraForm).RezimFormu = eFormRezim.RE_EDITTABULKA Then
                BarManagerGrid.ForceInitialize()
            End If
            ' Each load starts with an empty selection list.
            selectedRows = New List(Of tKarta)
        End If
    End Sub

End Class
End Namespace
