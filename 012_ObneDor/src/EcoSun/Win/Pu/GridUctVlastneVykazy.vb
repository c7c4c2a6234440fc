' Shows, in a parent grid, the tUctZavVykaz records whose definition has DruhVykazu equal to
' eDruhVykazu.Vlastny, and in a child grid the rows of the focused record. On Load the parent
' panel is initialized first, and the child panel is then bound to it. AktualizujPanely reapplies
' the child panel settings whenever the parent's focused record changes, the parent finishes
' initializing or an edit is committed, and it enables BarToggleSwitchItemZaok only for a record
' that is not Zamknuty.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class GridUctVlastneVykazy
    Inherits bXtraFormEcoSun

#Region "INIT"

    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.EcoSun_Pu

    ''' <summary>
    ''' Gives Nothing when no parent row has focus, so callers check FocusedObject first, as
    ''' AktualizujPanely does.
    ''' </summary>
    Public ReadOnly Property Vykaz As tUctZavVykaz
        Get
            Return CType(Me.UPanelGridVykaz.FocusedObject, tUctZavVykaz)
        End Get
    End Property

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)

        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.UPanelGridVykaz.DC_Postfix = "VV"
        Me.UPanelGridVlastny.DC_Postfix = "VV"

        UPanelGridVlastny.Typ = eUctZavVykaz.Vlastný

    End Sub

    Private Sub GridUcetSyntetika_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim XpColCollection As XPServerCollectionSourceSun

        Me.UrobNadpisRot(Me.Text, True)

        Dim Uow As New UnitOfWorkEcoSun(Me.AplikaciaData)
        XpColCollection = New XPServerCollectionSourceSun(Uow, GetType(tUctZavVykaz), CriteriaOperator.Parse("Definicia.DruhVykazu = ?", eDruhVykazu.Vlastny), False)
        ' Must run before the child panel is initialized, because that call takes this panel as
        ' its parent.
        Me.UPanelGridVykaz.InitAsParent(XpColCollection, GetType(EditUctZav), Me.AplikaciaWin, False, False)

        Me.UPanelGridVlastny.InitAsChildPanel(Me.UPanelGridVykaz, "VlastnyVykaz", GetType(EditUctZavRiadok), Me.AplikaciaWin, False, False)

    End Sub


#End Region

    Private Sub UPanelGridVykaz_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles UPanelGridVykaz.FocusedRowChanged
        AktualizujPanely()
    End Sub

    Private Sub UPanelGridVykaz_PoInitPanelu(PanelGrid As uPanelGrid) Handles UPanelGridVykaz.PoInitPanelu
        AktualizujPanely()
    End Sub

    Private Sub AktualizujPanely()
        ' With no focused row nothing is updated, which also keeps Vykaz below from being Nothing.
        If Me.UPanelGridVykaz.FocusedObject IsNot Nothing Then
            Me.UPanelGridVlastny.NastavEditMinRok()
            Me.UPanelGridVlastny.VypniEditZaok()
            Me.UPanelGridVlastny.BarToggleSwitchItemZaok.Enabled = Not Vykaz.Zamknuty
        End If
    End Sub

    Private Sub UPanelGridVykaz_ZmenaGriduZEditFormu(EditForm As Form, PanelGrid As uPanelGrid, EditObject As XPObjectObneDor, EditObjektCommited As Boolean, SaveStatus As eSaveStatus) Handles UPanelGridVykaz.ZmenaGriduZEditFormu
        ' Cancelled or uncommitted edits leave the child panel settings as they were.
        If EditObjektCommited Then
            AktualizujPanely()
        End If
    End Sub

    Private Sub GridHlavnaKniha_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Runs on every activation of the form, not only when it first loads.
        SpolFunPU.KontrolaHkVociDenniku(Me.AplikaciaDataEcoSun, Nothing)
    End Sub
End Class

End Namespace
