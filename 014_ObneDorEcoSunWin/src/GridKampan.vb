' Shows a grid of cases of the campaign type, with a note panel and an attachments panel tied to
' the grid. On load it opens a unit of work and a server collection filtered to that type, then
' sets up the main grid as parent before the child panels. The broadcast-location group is shown
' only when the Brarotor flag is set.
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Public Class GridKampan

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)

        ' GridFormParam must not be Nothing, because the next line reads the form mode from it.
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridPorucha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim oUow As New UnitOfWorkEcoSun(AplikaciaData)

        ' Typ is compared with the enum's Integer value, matching how the field is stored.
        Dim oCollKampan = New XPServerCollectionSourceSun(oUow, GetType(tPripad), CriteriaOperator.Parse("Typ=?", CInt(eTypPripadu.Kampan)), False)
        UPanelGridKampane.Typ = eTypPripadu.Kampan
        ' The layout key is the type's string form, so saved layouts are kept apart per case type.
        UPanelGridKampane.TypLayout = CStr(UPanelGridKampane.Typ)
        UPanelGridKampane.InitAsParent(oCollKampan, GetType(EditProjekt), AplikaciaWin, False, False)
        ' The note panel gets the same collection as the grid, so it shows the Poznamka field of
        ' the grid's current row.
        RtFpanelPoznamka.InitAsGridChild(UPanelGridKampane, oCollKampan, tPripad.Fields.Poznamka.PropertyName, AplikaciaWin)

        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Brarotor Then
            Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextBrarotor(Text, My.Resources.Pro_GridKampan_KampaneStrom)
            LayoutControlGroupMiestoVysielania.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        Else
            LayoutControlGroupMiestoVysielania.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' Prílohy
        PanelGridPrilohy.InitAsChildPanel(UPanelGridKampane, tPripad.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, False, False)
    End Sub

End Class
