' Partial code of a hydrant edit form, derived from EditZariadenieBase, that keeps its caption and
' the GroupPodrobnosti header in step with the edited tVtzZariadenieHydrant. PopisSchopny styles
' that header and runs on FormLoad, on Shown outside design mode, and whenever BCheckEditSchopnost
' toggles. The inspection-definition grid decides whether BLookUpEditXnoSkupinaDruh stays
' editable.
Imports DevExpress.XtraEditors

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Vtz
Partial Public Class EditHydrant
    Inherits EditZariadenieBase

    ''' <summary>
    ''' Starts from "Zariadenie" and appends " / name" for each of the three lookups that holds a
    ''' value, skipping empty ones, so with only an organization set the caption is "Zariadenie /
    ''' &lt;Nazov&gt;".
    ''' </summary>
    Private Sub SetFormText()
        Text = "Zariadenie"

        'Ak chcem, priddavam informacie z objekktu
        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim tOr As tOrganizacia = BGridLookUpEditXnoOrganizacia.EditValue
            Text = String.Format("{0} / {1}", Text, tOr.Nazov)
        End If

        'Ak chcem, priddavam informacie z objekktu
        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim tPrevadzka As tPrevadzka = BGridLookUpEditXnoPrevadzka.EditValue
            Text = String.Format("{0} / {1}", Text, tPrevadzka.Nazov)
        End If

        If DataSpolFun.MaHodnotu(BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim tUm As tUmiestnenie = BLookUpEditXnoUmiestnenie.EditValue
            Text = String.Format("{0} / {1}", Text, tUm.Popis)
        End If
    End Sub


    Private Sub EditHydrant_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If Not Systemove.IsDesignMode Then
            PopisSchopny()
        End If
    End Sub

    Private Sub PopisSchopny()
        ' A new object always gets the plain black header without an image, and its flags are not
        ' read.
        If Not EditMod = Fw.Win.EditMod.eNew Then
            If CType(EditObject, tVtzZariadenieHydrant).PrevadzkySchopne Then
                GroupPodrobnosti.Text = "Podrobnosti"
                GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Black

                GroupPodrobnosti.CaptionImage = Nothing
            Else
                ' PrevadzkySchopne being false turns the header red with the image;
                ' TrebaPrehliadku only chooses the longer caption text.
                If CType(EditObject, tVtzZariadenieHydrant).TrebaPrehliadku Then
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

    ''' <summary>
    ''' The flag is read from EditObject, not from the checkbox itself.
    ''' </summary>
    Private Sub BCheckEditSchopnost_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditSchopnost.CheckedChanged
        PopisSchopny()
    End Sub

    Public Overrides Sub FormLoad()
        PopisSchopny()
    End Sub


    Private Sub BSimpleButtonDefiniciaPrehliadok_Click(sender As Object, e As EventArgs) Handles BSimpleButtonDefiniciaPrehliadok.Click
        ' Hands the object, the literal "ZariadenieHydrant", its Skupina and its
        ' DefiniciePrehliadok collection to the shared generator.
        SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "ZariadenieHydrant", CType(EditObject, tVtzZariadenieHydrant).Skupina, CType(EditObject, tVtzZariadenieHydrant).DefiniciePrehliadok)
    End Sub

    Public Sub EditHydrant_ZmenaRiadkovGridu() Handles UPanelGridDefiniciaPrehliadok.ZmenaRiadkovGridu
        Dim objDefPre As XPCollectionSun = CType(EditObject, tVtzZariadenieHydrant).DefiniciePrehliadok

        If objDefPre IsNot Nothing Then
            ' The lookup is editable only while there are no definitions, and one or more rows
            ' lock it; a null collection leaves Enabled as it was.
            If objDefPre.Count < 1 Then
                BLookUpEditXnoSkupinaDruh.Enabled = True
            Else
                BLookUpEditXnoSkupinaDruh.Enabled = False
            End If
        End If
    End Sub
End Class
End Namespace
