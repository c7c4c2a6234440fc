' Builds a window listing cases of type Reklamácia. A server-side collection source filtered on
' Typ feeds a parent grid panel, with attachment, task and note panels bound to it as children.
' Load sets up the parent first, since each child is initialized against it. Activation refreshes
' the grid unless RefreshPoActivate is false, which only sets it for the next activation.
Imports ObneDor.EcoSun.Win
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports ObneDor.SelneRix.Data
Imports DevExpress.XtraPrinting

Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Namespace Global.ObneDor.EcoSun.Win
Public Class GridReklamacia
    Inherits bXtraForm

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Call Me.InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' Chains to the first constructor so the designer components exist before the parameters
        ' and mode are applied.
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub
    Private Sub Grid_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If RefreshPoActivate Then
            UPanelGridReklamacia.RefreshGrid()
        Else
            RefreshPoActivate = True
        End If
    End Sub
    Private Sub GridUloha_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim uow As UnitOfWorkSelneRix = New UnitOfWorkSelneRix(AplikaciaData)
        Dim oXPCollectionSource As XPServerCollectionSourceSun
        ' The case type is passed as a query parameter rather than written into the criteria text.
        oXPCollectionSource = New XPServerCollectionSourceSun(uow, GetType(tPripad), CriteriaOperator.Parse("Typ=?", eTypPripadu.Reklamácia), False)


        UPanelGridReklamacia.Typ = eTypPripadu.Reklamácia
        UPanelGridReklamacia.TypLayout = UPanelGridReklamacia.Typ
        UPanelGridReklamacia.InitAsParent(oXPCollectionSource, GetType(EditProjekt), AplikaciaWin)


        ' Each child panel is tied to the parent panel through the name of a tPripad collection
        ' property.
        UPanelGridPrilohy.InitAsChildPanel(UPanelGridReklamacia, tPripad.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin)
        UPanelGridUlohy.InitAsChildPanel(UPanelGridReklamacia, tPripad.Fields.Ulohy.PropertyName, Nothing, AplikaciaWin)

        ' The note editor shares the parent's collection source and binds to Poznamka by property
        ' name.
        RTFpanelPoznamka.InitAsGridChild(UPanelGridReklamacia, oXPCollectionSource, tPripad.Fields.Poznamka.PropertyName, AplikaciaWin)
    End Sub
End Class

End Namespace
