' Manages the extra-data panel of a catalogue edit. It keeps the premises lookup filtered to the
' selected supplier's organisation and shows or enables layout items from checkboxes. It also
' links three VAT-reduction checkboxes with their percentage editors. The Load handler works out
' the starting checked and enabled states from the stored percentages and only then sets Loaded.
' Until then the change handlers that check Loaded return early and leave the stored values alone.
' Default percentages come from the global settings, reached by casting oEditKatalog.AplikaciaData
' to AplikaciaDataEcosun.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelKatalogDoplUdaje
    Inherits bXtraUserControl


    ''' <summary>
    ''' Builds a new premises collection in the edit unit of work, limited to premises whose
    ''' Organizacia.Oid matches the supplier's organisation. A selected premises that belongs to
    ''' another organisation is cleared. Nothing happens until the premises lookup has a data
    ''' source.
    ''' </summary>
    Private Sub NastavFilterPodlaOrganizacie()
        If IsNothing(BLookUpEditXnoPrevadzka.Properties.DataSource) Then Exit Sub
        If MaHodnotu(bLookUpEditDodavatel.EditValue) AndAlso
           (DirectCast(bLookUpEditDodavatel.EditValue, tOrganizaciaRelacia)?.Organizacia?.Oid) IsNot Nothing Then
            BLookUpEditXnoPrevadzka.Properties.DataSource = New XPCollectionSun(oEditKatalog.EditUnitOfWork, GetType(tPrevadzka), CriteriaOperator.Parse("Organizacia.Oid=?", DirectCast(bLookUpEditDodavatel.EditValue, tOrganizaciaRelacia).Organizacia.Oid))
            If MaHodnotu(BLookUpEditXnoPrevadzka.EditValue) AndAlso
               DirectCast(BLookUpEditXnoPrevadzka.EditValue, tPrevadzka)?.Organizacia?.Oid IsNot Nothing AndAlso
               (DirectCast(BLookUpEditXnoPrevadzka.EditValue, tPrevadzka).Organizacia.Oid <>
                DirectCast(bLookUpEditDodavatel.EditValue, tOrganizaciaRelacia).Organizacia.Oid) Then
                BLookUpEditXnoPrevadzka.EditValue = Nothing
            End If
        Else
            ' With no supplier, or a supplier without an organisation, only the selection is
            ' cleared, and the previous premises list stays as its data source.
            BLookUpEditXnoPrevadzka.EditValue = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Zmena hodnoty
    ''' </summary>
    Private Sub bLookUpEditDodavatel_EditValueChanged(sender As Object, e As EventArgs) Handles bLookUpEditDodavatel.EditValueChanged
        NastavFilterPodlaOrganizacie()
    End Sub

    ''' <summary>
    ''' Zmena hodnoty registracie
    ''' </summary>
    Private Sub BCheckEditWebObchod_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditWebObchod.EditValueChanged
        Me.BLayoutControlItemWebObchody.Enabled = Me.BCheckEditWebObchod.Checked
    End Sub

    ''' <summary>
    ''' Uvolnenie objektov
    ''' </summary>
    Private Sub uPanelKatalogDoplUdaje_Disposed(sender As Object, e As EventArgs)
        _PrevadzkyAll?.Dispose()
        oEditKatalog = Nothing
    End Sub

    ''' <summary>
    ''' Nastavenie filtra dodavatela.
    ''' </summary>
    Private Sub bLookUpEditDodavatel_PredLoadFormVyber(ByRef Criteria As CriteriaOperator) Handles bLookUpEditDodavatel.PredLoadFormVyber
        ' Replaces any incoming criteria, so the supplier picker lists only records whose Neplatny
        ' is False.
        Criteria = CriteriaOperator.Parse("Neplatny=?", False)
    End Sub

    ''' <summary>
    ''' Nastavenie hodnot prevadzky a kratenia dph
    ''' </summary>
    Private Sub uPanelKatalogDoplUdaje_Load(sender As Object, e As EventArgs)
        NastavMini()
        NastavViditelnostPrvkov()

        'kratenie bez zakladu
        If Me.BCheckEditKratenieBezZakladu.Checked Then
            'kratenie bez zakladu po novom
            Me.BCheckEditKratenieBezZakladu.Enabled = True
            Me.BCalcEditPomernyOdpocet.Enabled = True
            ' Loaded is still False here, so checking the reduction box does not let its handler
            ' overwrite the stored percentage with the global default.
            Me.BCheckEditKratenie.Checked = True

        Else
            'kratenie klasicky alebo nic
            If Not MaHodnotu(Me.BCalcEditPomernyOdpocet.EditValue) Then
                'nema nastavene kratenie
                Me.BCalcEditPomernyOdpocet.Enabled = False
                Me.BCheckEditKratenie.Checked = False
                Me.BCheckEditKratenieBezZakladu.Enabled = False
            ElseIf CDec(Me.BCalcEditPomernyOdpocet.EditValue) = 0 Then
                Me.BCalcEditPomernyOdpocet.Enabled = False
                Me.BCheckEditKratenie.Checked = False
                Me.BCheckEditKratenieBezZakladu.Enabled = False
            Else
                Me.BCalcEditPomernyOdpocet.Enabled = True
                Me.BCheckEditKratenie.Checked = True
                Me.BCheckEditKratenieBezZakladu.Enabled = True
            End If
        End If


        If oEditKatalog.AplikaciaData.SpolocneAppData.TelneFen Then
            'preindexovane par. 80 paragon od 1.6. 2020 musia byt tlacene podla dat pri predaju
            Me.BLookUpEditMJPreStitky.HodnotaAutomatickyPamatat = False
        End If


        'Nastavenie kratenia dph zakladu
        If Not MaHodnotu(Me.BCalcEditPomernyOdpocet.EditValue) OrElse
           CDec(Me.BCalcEditPomOdpocetZaklad.EditValue) = 0 Then
            ' Base reduction counts as on only when a proportional percentage exists and the base
            ' percentage is not zero. Otherwise its editor is disabled.
            Me.BCheckEditKratenieZakladu.Checked = False
            Me.BCalcEditPomOdpocetZaklad.Enabled = False
        Else
            Me.BCheckEditKratenieZakladu.Checked = True
        End If
        ' Set last, so the guarded handlers ignore the checkbox changes made above while loading.
        Loaded = True
    End Sub

    ''' <summary>
    ''' Naplnenie defaultnych hodnot
    ''' </summary>   
    Private Sub BCheckEditKratenie_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditKratenie.EditValueChanged
        ' Before loading ends, a change comes from restoring saved state and not from the user, so
        ' the stored percentage must be kept.
        If Not Loaded Then Return
        If BCheckEditKratenie.Checked Then
            'zapinam kratenie
            BCalcEditPomernyOdpocet.EditValue = DirectCast(oEditKatalog.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.KratenieDphPercento
            BCalcEditPomernyOdpocet.Enabled = True
            BCheckEditKratenieBezZakladu.Enabled = True
        Else
            'vypinam kratenie
            BCheckEditKratenieBezZakladu.Enabled = False
            ' If the no-base box was checked, unchecking it runs its handler, which reloads the
            ' ordinary global percentage. The next line then sets 0, so this order leaves the
            ' final value at 0.
            BCheckEditKratenieBezZakladu.Checked = False
            BCalcEditPomernyOdpocet.EditValue = 0
            BCalcEditPomernyOdpocet.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Kratenie bez zakladu
    ''' </summary>
    Private Sub BCheckEditKratenieBezZakladu_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditKratenieBezZakladu.EditValueChanged
        ' The no-base mode and base reduction exclude each other. Turning on the no-base mode
        ' loads its own global percentage and forces base reduction off and to 0. Turning it off
        ' restores the ordinary global percentage and enables the base controls again.
        If Me.BCheckEditKratenieBezZakladu.Checked = True Then
            'zapinam kratenie bez zakladu
            BCalcEditPomernyOdpocet.EditValue = DirectCast(oEditKatalog.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.KratenieDphPercentoBezZakladu
            BCalcEditPomOdpocetZaklad.Enabled = False
            BCheckEditKratenieZakladu.Enabled = False
            BCalcEditPomOdpocetZaklad.EditValue = 0
            ' Unchecking here runs the base-reduction handler, which, once loaded, also sets the
            ' base value to 0 and disables it.
            BCheckEditKratenieZakladu.Checked = False
        Else
            'vypinam kratenie

            BCalcEditPomernyOdpocet.EditValue = DirectCast(oEditKatalog.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.KratenieDphPercento
            BCheckEditKratenieZakladu.Enabled = True
            BCalcEditPomOdpocetZaklad.Enabled = True
        End If
    End Sub

    Private Sub BCheckEditKratenieZakladu_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditKratenieZakladu.EditValueChanged
        If Not Loaded Then Return
        ' Checking loads the global base percentage. Unchecking sets the base percentage to 0 and
        ' disables its editor.
        If BCheckEditKratenieZakladu.Checked Then
            'zapinam kratenie Zakladu
            BCalcEditPomOdpocetZaklad.EditValue = DirectCast(oEditKatalog.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.KratenieDphPercentoZaklad
            BCalcEditPomOdpocetZaklad.Enabled = True

        Else
            'vypinam kratenie Zakladu
            BCalcEditPomOdpocetZaklad.EditValue = 0
            BCalcEditPomOdpocetZaklad.Enabled = False
        End If

    End Sub

    Private Sub BCheckEditSkupinova_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles BCheckEditSkupinova.EditValueChanging
        If Not Loaded Then Exit Sub
        ' Only the change from set to cleared needs confirmation. Setting the group flag goes
        ' through without a check.
        If CBool(e.OldValue) = True AndAlso CBool(e.NewValue) = False Then 'zrušenie príznaku
            ' The edited object is either a catalogue item or a card. For a card, the Oid of its
            ' catalogue item is used.
            Dim p As Guid = If(TypeOf oEditKatalog.EditObject Is tKatalog, DirectCast(oEditKatalog.EditObject, tKatalog).Oid, DirectCast(oEditKatalog.EditObject, tKarta).Katalog.Oid)
            Dim session As New XPQuery(Of tKatalog)(oEditKatalog.EditUnitOfWork)
            Dim pocetSkup As Integer
            ' Counts the catalogue items in the edit unit of work whose SkupinovaOid points at
            ' this item.
            pocetSkup = (From kat In session Where kat.SkupinovaOid = p).Count

            If pocetSkup <> 0 Then
                'Pytanie či sa má zrušiť príslušnosť ku skupinovej karte
                Dim ret As Boolean = Info.Yn(String.Format("Táto karta je nastavená ako skupinová na {0} {1}. Zrušenie príznaku zruší tieto väzby. Pokračovať?", pocetSkup, Retazce.Sklonovanie(pocetSkup, "kartách", "karte", "kartách")))
                ' Cancelling the changing event keeps the checkbox checked, so no group links are
                ' dropped.
                If Not ret Then e.Cancel = True : Exit Sub
            End If
        End If
    End Sub

    Private Sub BCheckEditKupon_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditKupon.CheckedChanged
        NastavKuponDatumPlatnosti()
    End Sub

    Private Sub NastavKuponDatumPlatnosti()
        ' The coupon validity item shows its content only while the coupon box is checked.
        Me.BLayoutControlItemKuponPlatnost.ContentVisible = Me.BCheckEditKupon.Checked
    End Sub
End Class
End Namespace
