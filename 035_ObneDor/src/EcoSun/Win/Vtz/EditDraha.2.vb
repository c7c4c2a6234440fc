' Keeps the edit form's caption and lookups in step with the chosen organizacia, and marks the
' edited tVtzZariadenieDraha when it is not fit for operation. A change of organizacia first
' refilters the prevadzka and umiestnenie lookups and only then rebuilds the caption. PopisSchopny
' runs on FormLoad, and again on Shown outside design mode, to restyle GroupPodrobnosti from the
' edited object's flags. A button passes the object, its Skupina and its DefiniciePrehliadok to
' SpolocneFunkcieVtz.GenerujDefiniciePrehliadok.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Partial Public Class EditDraha
    Inherits ObneDor.EcoSun.Win.Vtz.EditZariadenieBase

#Region "organizacia, prevadzka, umiestnenie"
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged
        NastavLookupyPodlaOrganizacie()
        SetFormText()
    End Sub
    Private Sub NastavLookupyPodlaOrganizacie()
        SpolFunES.NastavFilterPodlaOrganizacie(BGridLookUpEditXnoPrevadzka, BGridLookUpEditXnoOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(BLookUpEditXnoUmiestnenie, BGridLookUpEditXnoOrganizacia)
    End Sub
    ''' <summary>
    ''' Starts from the base text and appends each filled value in the order organizacia, prevadzka,
    ''' umiestnenie, skipping empty ones, so with only organizacia and umiestnenie set the caption
    ''' reads "Zariadenie / Nazov / Popis".
    ''' </summary>
    Private Sub SetFormText()
        Text = "Zariadenie"
        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim organizacia = CType(BGridLookUpEditXnoOrganizacia.EditValue, ObneDor.EcoSun.Data.tOrganizacia)
            Text = $"{Text} / {organizacia.Nazov}"
        End If
        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim prevadzka = CType(BGridLookUpEditXnoPrevadzka.EditValue, ObneDor.EcoSun.Data.tPrevadzka)
            Text = $"{Text} / {prevadzka.Nazov}"
        End If
        If DataSpolFun.MaHodnotu(BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim umiestnenie = CType(BLookUpEditXnoUmiestnenie.EditValue, ObneDor.EcoSun.Data.tUmiestnenie)
            Text = $"{Text} / {umiestnenie.Popis}"
        End If
    End Sub

#End Region
#Region "schopnost"
    ''' <summary>
    ''' In prezerat mode the group always gets the plain black look without an image. In other
    ''' modes, an object that is not PrevadzkySchopne gets red text and the zmeskane image, and its
    ''' title also mentions the missing inspection when TrebaPrehliadku is set.
    ''' </summary>
    Private Sub PopisSchopny()
        If EditMod <> EditMod.prezerat Then
            If CType(EditObject, tVtzZariadenieDraha).PrevadzkySchopne Then
                GroupPodrobnosti.Text = "Podrobnosti"
                GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Black
                GroupPodrobnosti.CaptionImage = Nothing
            Else
                If CType(EditObject, tVtzZariadenieDraha).TrebaPrehliadku Then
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


    Private Sub EditDraha_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not Systemove.IsDesignMode Then
            PopisSchopny()
        End If
    End Sub
    Public Overrides Sub FormLoad()
        PopisSchopny()
    End Sub
#End Region

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonDefiniciaPrehliadok.Click
        ' Skupina is read after casting the object through tVtzZariadenieDraha to tZariadenie, and
        ' the fixed text "ZariadenieDraha" is passed along with it.
        SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "ZariadenieDraha", CType(CType(EditObject, tVtzZariadenieDraha), tZariadenie).Skupina, CType(EditObject, tVtzZariadenieDraha).DefiniciePrehliadok)
    End Sub
End Class
End Namespace
