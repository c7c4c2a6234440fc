' Editor form for a lifting-device record (tVtzZariadenieZdvihacie) that ties its child grids to
' collections on EditObject and prefills a new record from a parent location. Choosing an
' organization re-filters the operation and location lookups and rebuilds the window title.
' PopisSchopny recolours the details group caption from the record's operability flags, and it
' runs on Shown and on FormLoad. Choosing a binding-means type rebuilds the kind lookup, filtered
' to that type. When inspection definitions exist, the group/kind lookup is locked.
Option Strict On
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.LookAndFeel
Imports DevExpress.Xpo
Imports System.Linq
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Vtz
Partial Public Class EditZdvihacie
    Inherits ObneDor.EcoSun.Win.Vtz.EditZariadenieBase

    ''' <summary>
    ''' Each panel is bound to a named collection property of EditObject. Only the definitions and
    ''' inspections panels get a detail editor type; the others pass Nothing.
    ''' </summary>
    Private Sub SetGridPanels()
        UPanelGridDefiniciaPrehliadok.InitAsChildEdit(EditObject, tVtzZariadenieZdvihacie.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), AplikaciaWin, True, Nothing, True)
        UPanelGridDefiniciaPrehliadok.BarButtonReviznaSprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        UPanelGridDefiniciaPrehliadok.BarButtonItemUnlock.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        ' The postfix is assigned before InitAsChildEdit, so the value is already set when that
        ' call runs.
        UPanelGridPrehliadky.DC_Postfix = "Polozky"
        UPanelGridPrehliadky.InitAsChildEdit(EditObject, tVtzZariadenieZdvihacie.Fields.Prehliadky.PropertyName, GetType(EditPrehliadka), AplikaciaWin, True, Nothing, True)

        UPanelGridPorucha.InitAsChildEdit(EditObject, tVtzZariadenieZdvihacie.Fields.Poruchy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridFilePrilohy.InitAsChildEdit(EditObject, tVtzZariadenieZdvihacie.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridFileObrazky.InitAsChildEdit(EditObject, tVtzZariadenieZdvihacie.Fields.Obrazky.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridPolozkyZariadenia1.InitAsChildEdit(EditObject, tVtzZariadenieZdvihacie.Fields.Polozky.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)

        UPanelGridZoznamDokumetnacie1.InitAsChildEdit(EditObject, tVtzZariadenieZdvihacie.Fields.ZoznamDokumentacie.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        ' This uses a literal property name instead of a Fields constant, so renaming that
        ' property is not caught at compile time.
        UPanelGridObsluhaVTZ.InitAsChildEdit(EditObject, "ObsluhaZariadenia", Nothing, AplikaciaWin, True, Nothing, True)
    End Sub

    ''' <summary>
    ''' NovyZaznam may change lookup values. EndCurrentEdit then commits the pending binding edits
    ''' on the current item of EditCollection before the layout items are hidden.
    ''' </summary>
    Private Sub EditZdvihacie_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Return

        NovyZaznam()

        BindingContext(EditCollection).EndCurrentEdit()

        SkryLayoutItem(BGridLookUpEditXnoPrevadzka, LayoutControlItemPrevadzka)
        SkryLayoutItemForButton(BSimpleButtonDefiniciaPrehliadok, LayoutControlItemDefiniciaPrehliadok, "VtzModulyPrehliadky")
    End Sub

    ''' <summary>
    ''' Prefill only happens for a new record with a tUmiestnenie parent. Any other parent type, or
    ''' no parent at all, leaves the fields empty. The organization and location are written both to
    ''' the object and to the lookups. Both lookups are then disabled so they stay consistent with
    ''' the parent.
    ''' </summary>
    Private Sub NovyZaznam()
        If EditMod <> EditMod.Novy Then Return

        UcStyriEditTlacitka1.NovyKopia = True
        If ParentObject Is Nothing Then Return

        If TypeOf ParentObject Is tUmiestnenie Then
            CType(EditObject, tVtzZariadenieZdvihacie).Organizacia = CType(ParentObject, tUmiestnenie).Organizacia
            ' Setting EditValue raises EditValueChanged. That filters the location lookup by this
            ' organization before the location value is assigned below.
            BGridLookUpEditXnoOrganizacia.EditValue = CType(EditObject, tVtzZariadenieZdvihacie).Organizacia
            BGridLookUpEditXnoOrganizacia.Enabled = False
            CType(EditObject, tVtzZariadenieZdvihacie).UmiestnenieObjekt = CType(ParentObject, tUmiestnenie)
            BLookUpEditXnoUmiestnenie.EditValue = CType(EditObject, tVtzZariadenieZdvihacie).UmiestnenieObjekt
            BLookUpEditXnoUmiestnenie.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The base call creates the next record, which is then prefilled from the parent in the same
    ''' way as on load.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()

        NovyZaznam()

        BTextEditEvidCislo.Focus()
    End Sub


    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged
        NastavLookupyPodlaOrganizacie()

        SetFormText()
    End Sub

    ''' <summary>
    ''' Both the operation and location lookups are limited to the organization currently selected.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie()
        SpolFunES.NastavFilterPodlaOrganizacie(BGridLookUpEditXnoPrevadzka, BGridLookUpEditXnoOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(BLookUpEditXnoUmiestnenie, BGridLookUpEditXnoOrganizacia)
    End Sub

    ''' <summary>
    ''' Each segment is appended only when its lookup has a value. For example, with an organization
    ''' and a location but no operation, the title is "Zariadenie / &lt;organization name&gt; /
    ''' &lt;location description&gt;".
    ''' </summary>
    Private Sub SetFormText()
        Me.Text = "Zariadenie"

        If MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) Then
            With CType(BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
                Me.Text &= " / " & .Nazov
            End With
        End If

        If MaHodnotu(BGridLookUpEditXnoPrevadzka.EditValue) Then
            With CType(BGridLookUpEditXnoPrevadzka.EditValue, tPrevadzka)
                Me.Text &= " / " & .Nazov
            End With
        End If

        If MaHodnotu(BLookUpEditXnoUmiestnenie.EditValue) Then
            With CType(BLookUpEditXnoUmiestnenie.EditValue, tUmiestnenie)
                Me.Text &= " / " & .Popis
            End With
        End If

    End Sub

    ''' <summary>
    ''' Query mode or an operable record gives a plain black "Podrobnosti" caption. Otherwise the
    ''' caption turns red with an image, and its text also mentions a missed inspection when
    ''' TrebaPrehliadku is set.
    ''' </summary>
    Private Sub PopisSchopny()

        If EditMod = EditMod.Dopyt OrElse CType(EditObject, tVtzZariadenieZdvihacie).PrevadzkySchopne Then
            GroupPodrobnosti.Text = "Podrobnosti"
            GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Black
            GroupPodrobnosti.CaptionImage = Nothing
        Else
            If CType(EditObject, tVtzZariadenieZdvihacie).TrebaPrehliadku Then
                GroupPodrobnosti.Text = "Podrobnosti (neschopné prevádzky, nevykonaná prehliadka)"
            Else
                GroupPodrobnosti.Text = "Podrobnosti (neschopné prevádzky)"
            End If

            GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Red
            GroupPodrobnosti.CaptionImage = My.Resources.zmeskane
        End If
    End Sub

    Private Sub BCheckEditVyhovujePrevadzke_CheckedChanged(sender As Object, e As EventArgs)
        PopisSchopny()
    End Sub

    ''' <summary>
    ''' The caption is refreshed once the form is visible, in addition to the refresh in FormLoad.
    ''' </summary>
    Private Sub EditZdvihacie_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Systemove.IsDesignMode Then Return
        PopisSchopny()
    End Sub

    Public Overrides Sub FormLoad()
        PopisSchopny()
    End Sub

    Private Sub BSimpleButtonDefiniciaPrehliadok_Click(sender As Object, e As System.EventArgs) Handles BSimpleButtonDefiniciaPrehliadok.Click
        ' Inspection definitions are generated into the record's DefiniciePrehliadok collection,
        ' driven by the record's Skupina.
        SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "ZariadenieZdvihacie", CType(EditObject, tVtzZariadenieZdvihacie).Skupina, CType(EditObject, tVtzZariadenieZdvihacie).DefiniciePrehliadok)
    End Sub

    ''' <summary>
    ''' This runs whenever the definitions grid rows change. With a count of 0 the group/kind lookup
    ''' is enabled; with 1 or more it is disabled, so the group cannot change while definitions
    ''' built for it exist.
    ''' </summary>
    Public Sub EditZdvihacie_ZmenaRiadkovGridu() Handles UPanelGridDefiniciaPrehliadok.ZmenaRiadkovGridu
        If EditObject Is Nothing Then Return

        Dim definicie As XPCollectionSun = CType(EditObject, tVtzZariadenieZdvihacie).DefiniciePrehliadok
        If definicie Is Nothing Then Return

        If definicie.Count >= 1 Then
            BLookUpEditXnoSkupinaDruh.Enabled = False
        Else
            BLookUpEditXnoSkupinaDruh.Enabled = True
        End If
    End Sub

    Private Sub BEnumGridLookUpEditTypViazaciehoProstriedku_EditValueChanged(sender As Object, e As EventArgs) Handles BEnumGridLookUpEditTypViazaciehoProstriedku.EditValueChanged
        SetTVP()
    End Sub

    ''' <summary>
    ''' The method returns early when no type is selected. The edit value is converted through CInt
    ''' to the enum.
    ''' </summary>
    Private Sub SetTVP()
        If Not MaHodnotu(BEnumGridLookUpEditTypViazaciehoProstriedku.EditValue) Then Return

        Dim tvp = CType(CInt(BEnumGridLookUpEditTypViazaciehoProstriedku.EditValue), EnumTypViazaciehoProstriedku)

        If Not MaHodnotu(tvp) Then Return

        ' Old bindings and columns are cleared first, so repeated type changes do not stack a
        ' second binding on the same property, which WinForms rejects.
        BLookUpEditXnoDruhViazaciehoProstriedku.DataBindings.Clear()
        BLookUpEditXnoDruhViazaciehoProstriedku.Properties.Columns.Clear()
        ' The criteria compare the type property with the enum member's name from ToString, not
        ' with its numeric value.
        Dim ds = New XPCollectionSun(EditUnitOfWork, GetType(tDruhViazaciehoProstriedku),
        CriteriaOperator.Parse($"{tDruhViazaciehoProstriedku.Fields.TypViazaciehoProstriedku.PropertyName} = ?",
        tvp.ToString()))


        Me.BindXpoLookup(BLookUpEditXnoDruhViazaciehoProstriedku,
                 tDruhViazaciehoProstriedku.Fields.Nazov.PropertyName,
                 ds,
                 $"{tVtzZariadenieZdvihacie.Fields.DruhViazaciehoProstriedku.PropertyName}!",
                 {tDruhViazaciehoProstriedku.Fields.Nazov.PropertyName})
    End Sub

    ''' <summary>
    ''' Layout upgrades are delegated to the shared reset routine.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
