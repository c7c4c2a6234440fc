' Shows a master grid of tUctZavVykaz records whose Definicia.DruhVykazu is Vlastny, with a child
' panel of rows bound to the focused record and typed as CashFlow. The load handler builds the
' data source and links the child to the parent. Focus changes, the end of parent panel
' initialisation and committed edits all call AktualizujPanely, which resets the child panel's
' year and rounding controls for the focused record. Each activation of the form runs
' SpolFunPU.KontrolaHkVociDenniku.
Imports ObneDor.Fw.Data

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu

Public Class GridCashFlow
    Inherits bXtraFormEcoSun

    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.eCashFlow

    ''' <summary>
    ''' Returns Nothing when no row is focused, so callers must check first.
    ''' </summary>
    Public ReadOnly Property Vykaz As tUctZavVykaz
        Get
            Return UPanelGridVykaz.FocusedObject
        End Get
    End Property

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        UPanelGridVykaz.DC_Postfix = "CF"
        ' Both panels get the same postfix, and the child is also fixed to the CashFlow type.
        UPanelGridVlastny.DC_Postfix = "CF"
        UPanelGridVlastny.Typ = eUctZavVykaz.CashFlow
    End Sub

    Private Sub GridUcetSyntetika_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.UrobNadpisRot(Me.Text, True)
        Dim oUow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(Me.AplikaciaData)

        ' The filter value goes through the ? placeholder rather than being written into the
        ' criteria text.
        Dim ooColSource = New XPServerCollectionSourceSun(oUow, GetType(tUctZavVykaz), DevExpress.Data.Filtering.CriteriaOperator.Parse("Definicia.DruhVykazu = ?", ObneDor.EcoSun.Data.eDruhVykazu.Vlastny), False)
        UPanelGridVykaz.InitAsParent(ooColSource, GetType(EditUctZav), Me.AplikaciaWin, False, False)


        UPanelGridVlastny.InitAsChildPanel(UPanelGridVykaz, "CashFlow", GetType(EditUctZavRiadok), Me.AplikaciaWin, False, False)
    End Sub


    Private Sub UPanelGridVykaz_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles UPanelGridVykaz.FocusedRowChanged
        AktualizujPanely()
    End Sub

    Private Sub UPanelGridVykaz_PoInitPanelu(PanelGrid As uPanelGrid) Handles UPanelGridVykaz.PoInitPanelu
        AktualizujPanely()
    End Sub

    Private Sub AktualizujPanely()
        ' This guard keeps Vykaz non-null before Zamknuty is read; with no focused row the child
        ' panel keeps its previous state.
        If UPanelGridVykaz.FocusedObject IsNot Nothing Then
            UPanelGridVlastny.NastavEditMinRok()
            UPanelGridVlastny.VypniEditZaok()
            ' Once the report's Zamknuty flag is set, the rounding switch is disabled.
            UPanelGridVlastny.BarToggleSwitchItemZaok.Enabled = Not Vykaz.Zamknuty
        End If
    End Sub

    Private Sub UPanelGridVykaz_ZmenaGriduZEditFormu(EditForm As Form, PanelGrid As uPanelGrid, EditObject As XPObjectObneDor, EditObjektCommited As Boolean, SaveStatus As eSaveStatus) Handles UPanelGridVykaz.ZmenaGriduZEditFormu
        ' Cancelled or uncommitted edits skip the refresh.
        If EditObjektCommited Then
            AktualizujPanely()
        End If
    End Sub

    Private Sub GridHlavnaKniha_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Runs on every activation, not only the first one.
        SpolFunPU.KontrolaHkVociDenniku(Me.AplikaciaDataEcoSun, Nothing)
    End Sub
End Class

End Namespace
