' Partial code of an equipment edit form, built on EditZariadenieBase, that keeps the window title
' and the details group caption in step with the record being edited. The title is rebuilt from
' the selected organization, premises and location lookups. The caption is refreshed on load, on
' show and on a checkbox change, and turns red with an image when the record is flagged as not
' operable. A button generates inspection definitions for the record, and the group/type lookup is
' locked while any definitions exist.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Vtz.SpolocneFunkcieVtz
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Namespace EcoSun.Win.Vtz
Partial Public Class EditTlakove
    Inherits EditZariadenieBase

    ''' <summary>
    ''' Each lookup that has a value appends " / name", so skipped lookups leave no empty separator;
    ''' with organization A and location B the title is "Zariadenie / A / B".
    ''' </summary>
    Private Sub SetFormText()

        Text = "Zariadenie"

        If Fw.Data.DataSpolFun.MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim org As tOrganizacia = BGridLookUpEditXnoOrganizacia.EditValue
            Text = String.Format("{0} / {1}", Text, org.Nazov)
        End If

        If Fw.Data.DataSpolFun.MaHodnotu(BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim org As tPrevadzka = BGridLookUpEditXnoPrevadzka.EditValue
            Text = String.Format("{0} / {1}", Text, org.Nazov)
        End If

        If Fw.Data.DataSpolFun.MaHodnotu(BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim umiestnenie As tUmiestnenie = BLookUpEditXnoUmiestnenie.EditValue
            Text = String.Format("{0} / {1}", Text, umiestnenie.Popis)
        End If

    End Sub

    ''' <summary>
    ''' New records always get the plain black caption. Otherwise TrebaPrehliadku only adds its
    ''' suffix when PrevadzkySchopne is False.
    ''' </summary>
    Private Sub PopisSchopny()
        If EditMod <> Fw.Win.EditMod.NewRecord Then

            If CType(EditObject, tVtzZariadenieTlakove).PrevadzkySchopne Then
                GroupPodrobnosti.Text = "Podrobnosti"
                GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Black
                GroupPodrobnosti.CaptionImage = Nothing
            Else
                If CType(EditObject, tVtzZariadenieTlakove).TrebaPrehliadku Then
                    GroupPodrobnosti.Text = "Podrobnosti (neschopné prevádzky, nevykonaná prehliadka)"
                Else
                    GroupPodrobnosti.Text = "Podrobnosti (neschopné prevádzky)"
                End If

                GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Red
                GroupPodrobnosti.CaptionImage = My.Resources.zmeskane
            End If

        Else

            GroupPodrobnosti.Text = "Podrobnosti"
            GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Black
            GroupPodrobnosti.CaptionImage = Nothing
        End If

    End Sub


    Private Sub BCheckEditVyhovujePrevadzke_CheckedChanged(sender As Object, e As EventArgs)
        PopisSchopny()
    End Sub

    ''' <summary>
    ''' Skipped in design mode, so the caption logic runs only at run time.
    ''' </summary>
    Private Sub EditTlakove_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not Systemove.IsDesignMode Then
            PopisSchopny()
        End If
    End Sub

    Public Overrides Sub FormLoad()
        PopisSchopny()
    End Sub

    Public ReadOnly Property EditZariadenia As Object
        Get
            Return CType(EditObject, tVtzZariadenieTlakove)
        End Get
    End Property

    Private Sub BSimpleButtonDefiniciaPrehliadok_Click(sender As Object, e As EventArgs) Handles BSimpleButtonDefiniciaPrehliadok.Click
        ' The group is read through the tZariadenie base type and passed with the type key
        ' "ZariadenieTlakove".
        GenerujDefiniciePrehliadok(
            EditObject,
            "ZariadenieTlakove",
            CType(CType(EditObject, tVtzZariadenieTlakove), tZariadenie).Skupina,
            CType(EditObject, tVtzZariadenieTlakove).DefiniciePrehliadok
        )
    End Sub

    ''' <summary>
    ''' A missing object or collection leaves the lookup as it is. With Count 0 the lookup is
    ''' enabled, and with 1 or more it is locked.
    ''' </summary>
    Private Sub EditTlakove_ZmenaRiadkovGridu(sender As Object, e As EventArgs) Handles UPanelGridDefiniciaPrehliadok.ZmenaRiadkovGridu
        If EditObject Is Nothing Then Exit Sub
        Dim kol As XPCollectionSun = CType(EditObject, tVtzZariadenieTlakove).DefiniciePrehliadok
        If kol Is Nothing Then Exit Sub
        If kol.Count < 1 Then
            BLookUpEditXnoSkupinaDruh.Enabled = True
        Else
            BLookUpEditXnoSkupinaDruh.Enabled = False
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
