' Edits one tVtzPoziarnyUzaver record on top of EditZariadenieBase. Choosing an organization or an
' operation narrows the dependent lookups and rebuilds the window caption from the chosen values.
' The details group caption, colour and icon follow the record's fitness and inspection flags, and
' they are refreshed on load, on show and when the fitness checkbox changes. Inspection
' definitions are generated either with a button or, after an insert, if the user confirms a
' prompt. Once any definitions exist, the group/kind lookup is locked.
Imports ObneDor.SelneRix.Data
Imports ObneDor.EcoSun.Data.DatoveFunkcieVtz
Imports ObneDor.Fw.Base.Systemove
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Partial Public Class EditPoziarnyUzaver
    Inherits EditZariadenieBase


    ''' <summary>
    ''' A new operation re-filters the location lookup and refreshes the caption.
    ''' </summary>
    Private Sub ZmenaPriPrevadzke(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoPrevadzka.EditValueChanged
        NastavLookupyPodlaOrganizacieAPrevadzky()
        SetFormText()
    End Sub

    Private Sub NastavLookupyPodlaOrganizacieAPrevadzky()
        ' Filters the location lookup by both organization and operation, so it is narrower than
        ' the organization-only filter.
        SpolFunES.NastavFilterPodlaOrganizacieAPrevadzky(BLookUpEditXnoUmiestnenie, BGridLookUpEditXnoOrganizacia, BGridLookUpEditXnoPrevadzka)
    End Sub

    Public Overrides Sub PoUkonceniEditDetail()
        ' The base completion runs first, and the prompt comes after it.
        MyBase.PoUkonceniEditDetail()
        ' The prompt appears only for a newly inserted record. Answering No leaves the definitions
        ' to be generated later with the button.
        If EditMod = ObneDor.Fw.Win.EditMod.emInsert Then
            If MsgBox("Chcete vygenerovať aj prehliadky ? Definície prehliadok môžete ešte zmeniť a prehliadky vygenerovať neskôr cez tlačidlo 'Generovať prehliadky'.",
                                                                MsgBoxStyle.YesNo, "Generovanie definícií prehliadok") = MsgBoxResult.Yes Then
                PrehliadkaJedna(EditObject, Nothing)
            End If

        End If
    End Sub

    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged
        NastavLookupyPodlaOrganizacie()
        SetFormText()
    End Sub

    ''' <summary>
    ''' The organization narrows both the operation and the location lookups. Choosing an operation
    ''' afterwards narrows the locations further.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie()
        SpolFunES.NastavFilterPodlaOrganizacie(BGridLookUpEditXnoPrevadzka, BGridLookUpEditXnoOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(BLookUpEditXnoUmiestnenie, BGridLookUpEditXnoOrganizacia)
    End Sub

    ''' <summary>
    ''' Each part is appended only when MaHodnotu reports a value. For example, organization "A",
    ''' operation "B" and no location give "Zariadenie / A / B". The casts assume that each
    ''' EditValue holds the entity object.
    ''' </summary>
    Private Sub SetFormText()
        Text = "Zariadenie"
        If MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim org = DirectCast(BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
            Text = String.Format("{0} / {1}", Text, org.Nazov)
        End If
        If MaHodnotu(BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim prev = DirectCast(BGridLookUpEditXnoPrevadzka.EditValue, tPrevadzka)
            Text = String.Format("{0} / {1}", Text, prev.Nazov)
        End If
        If MaHodnotu(BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim umiestnenie = DirectCast(BLookUpEditXnoUmiestnenie.EditValue, tUmiestnenie)
            Text = String.Format("{0} / {1}", Text, umiestnenie.Popis)
        End If
    End Sub

    Private Sub PopisSchopny()
        ' In copy mode the neutral caption is always shown, whatever the flags are.
        If EditMod <> ObneDor.Fw.Win.EditMod.emCopy Then
            ' Red text and the icon appear only when PrevadzkySchopne is False. TrebaPrehliadku
            ' only changes the wording.
            If DirectCast(EditObject, tVtzPoziarnyUzaver).PrevadzkySchopne = False Then
                If DirectCast(EditObject, tVtzPoziarnyUzaver).TrebaPrehliadku = True Then
                    GroupPodrobnosti.Text = "Podrobnosti (neschopné prevádzky, nevykonaná prehliadka)"
                Else
                    GroupPodrobnosti.Text = "Podrobnosti (neschopné prevádzky)"
                End If
                GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Red
                GroupPodrobnosti.CaptionImage = My.Resources.zmeskane
            Else
                GroupPodrobnosti.Text = "Podrobnosti"
                GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Black
                GroupPodrobnosti.CaptionImage = Nothing
            End If
        Else
            GroupPodrobnosti.Text = "Podrobnosti"
            GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Black
            GroupPodrobnosti.CaptionImage = Nothing
        End If
    End Sub

    Private Sub BCheckEditVyhovujePrevadzke_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditVyhovujePrevadzke.CheckedChanged
        ' Reads the flags from the edit object, not from the checkbox state.
        PopisSchopny()
    End Sub

    Private Sub EditUzaver_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Skipped in design mode, so the designer never casts EditObject.
        If Not IsDesignMode Then
            PopisSchopny()
        End If
    End Sub

    Public Overrides Sub FormLoad()
        PopisSchopny()
    End Sub

    Private Sub BSimpleButtonDefiniciaPrehliadok_Click(sender As Object, e As EventArgs) Handles BSimpleButtonDefiniciaPrehliadok.Click
        ' Generates definitions of type "PoziarnyUzaver" from the record's group into its own
        ' definitions collection.
        SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "PoziarnyUzaver", DirectCast(EditObject, tVtzPoziarnyUzaver).Skupina, DirectCast(EditObject, tVtzPoziarnyUzaver).DefiniciePrehliadok)
    End Sub

    Public Sub EditPoziarnyUzaver_ZmenaRiadkovGridu() Handles UPanelGridDefiniciaPrehliadok.ZmenaRiadkovGridu
        Dim coldef = DirectCast(EditObject, tVtzPoziarnyUzaver).DefiniciePrehliadok
        If Not coldef Is Nothing Then
            ' An empty collection re-enables the lookup, and a Nothing collection changes nothing.
            If coldef.Count < 1 Then
                BLookUpEditXnoSkupinaDruh.Enabled = True
            Else
                ' In developer or service mode the lookup keeps its current state.
                If VyvojarskyMod Or ServisnyMod Then Exit Sub
                BLookUpEditXnoSkupinaDruh.Enabled = False
            End If
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Every layout upgrade is handed to LayoutUpgradeReset.
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
