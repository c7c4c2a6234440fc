' Shows a grid of saldo line items for browsing. On load it either uses a collection passed to the
' constructor or builds a server-side source over a new unit of work, sorted, and filtered by the
' current user's access to receivables and payables. It then hands the source to the grid panel
' with EditSaldoPredpis as the edit form. Creating and copying are always switched off, and
' deleting is too outside developer or service mode.
Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.EcoSun.Win
''' <exclude />
Public Class GridSaldoPol
    Inherits bXtraFormSelneRix

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie vyzaduje Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        ' Chains to the first constructor, so InitializeComponent runs before the grid parameters
        ' and form mode are set.
        MyClass.New(lAplikaciaWin)

        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu

    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, pDataSource As ObneDor.Fw.Data.XPCollectionSun(Of ObneDor.EcoSun.Data.tSaldoPol))
        MyBase.New(lAplikaciaWin)
        ' Toto volanie vyzaduje Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        DataSource = pDataSource
    End Sub
    ''' <summary>
    ''' Stays Nothing unless the collection constructor is used, and then Load builds its own
    ''' server-side source.
    ''' </summary>
    Private DataSource As Fw.Data.XPCollectionSun(Of Data.tSaldoPol) = Nothing
    Private Sub GridHS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Fw.Base.Systemove.IsDesignMode Then Return
        UPanelGridSaldo.JeGridSaldoPolozkove = True
        Dim uow As New UnitOfWorkSelneRix(AplikaciaData)

        If DataSource Is Nothing Then
            Dim ds As New ObneDor.Fw.Data.XPServerCollectionSourceSun(uow, GetType(Data.tSaldoPol))
            ds.DefaultSorting = "Saldo.Typ; Saldo.DatumSplatnosti; Saldo.Organizacia.Nazov; Saldo.VarSymbol; Typ"
            Dim cr1 As CriteriaOperator
            cr1 = Nothing
            If AplikaciaData.AktualnyUzivatel.Pristup("PristupPohladavky") = Fw.Data.ePristup.Nie Then
                cr1 = DevExpress.Data.Filtering.CriteriaOperator.Parse("Saldo.Typ<>?", Data.eTypNorritec.Pohľadávky)
            End If
            Dim cr2 As CriteriaOperator
            cr2 = Nothing
            If AplikaciaData.AktualnyUzivatel.Pristup("PristupZavazky") = Fw.Data.ePristup.Nie Then
                cr2 = DevExpress.Data.Filtering.CriteriaOperator.Parse("Saldo.Typ<>?", Data.eTypNorritec.Záväzky)
            End If
            ' CriteriaOperator.And ignores Nothing operands, so a user with both rights gets no
            ' fixed filter, and one denied both sees neither type.
            ds.FixedFilterCriteria = CriteriaOperator.And(cr1, cr2)
            UPanelGridSaldo.InitAsParent(ds, GetType(EditSaldoPredpis), AplikaciaWin, False, False)
        Else
            UPanelGridSaldo.InitAsParent(DataSource, GetType(EditSaldoPredpis), AplikaciaWin, False, False, Nothing)
        End If

        UPanelGridSaldo.DC_Postfix = "Polozkove"
        UPanelGridSaldo.VypniCopy()
        UPanelGridSaldo.NovyDisabled = True

        ' The empty branch keeps deleting enabled only in developer or service mode.
        If Fw.Base.Systemove.VyvojarskyMod Or Fw.Base.Systemove.ServisnyMod Then
        Else
            UPanelGridSaldo.VymazDisabled = True
        End If


    End Sub


    Private Sub GridVE_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
    End Sub

End Class
End Namespace
