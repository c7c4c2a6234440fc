Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
' s17 g002pc: two steps of this form in no part: the set-up its Load calls (InitValues: a new settings object for the
' current user, the editors bound to it (the members NastavKolekciuATypInventurnehoPodkladu and the filters read), the
' warehouse taken from the card panel, the date field put in the state its check box shows) and the collection of the
' "Stav skladu" row (DajZoznamPreStavSkladu).
Partial Public Class TlacakInvPodklad

    Private Sub InitValues()
        VlastnyEditObject = New NastavenieTlaceInvPrehladu(Uow.AplikaciaData.AktualnyUzivatel.Id)

        SpolFun.BindXpoLookup(BLookUpEditXpcSklad, "Nazov", New XPServerCollectionSourceSun(Uow, GetType(tSklad)),
                              NameOf(NastavenieTlaceInvPrehladu.Sklad), {"Cislo", "Nazov"}, VlastnyEditObject)
        SpolFun.BindXpoLookup(BLookUpEditXpcTS, "Nazov", New XPServerCollectionSourceSun(Uow, GetType(tKartaSkupina)),
                              NameOf(NastavenieTlaceInvPrehladu.TovSkupina), {"Nazov"}, VlastnyEditObject)
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditPredajnaCena, GetType(eCenoveHladiny_IbaCeny),
                                          NameOf(NastavenieTlaceInvPrehladu.CenovaHladina), VlastnyEditObject)
        SpolFun.BindRadioGroupWithEnum(BRadioGroupUsporiadanie, GetType(eUsporiadanie), NameOf(NastavenieTlaceInvPrehladu.Usporiadanie), VlastnyEditObject)
        SpolFun.BindXpoData(BRadioGroupVyberZGridu1, VlastnyEditObject, NameOf(NastavenieTlaceInvPrehladu.VyberZGridu))
        SpolFun.BindXpoCheckEdit(BCheckEditNuloveKarty, NameOf(NastavenieTlaceInvPrehladu.NuloveKarty), VlastnyEditObject)
        SpolFun.BindXpoCheckEdit(BCheckEditKomisneKarty, NameOf(NastavenieTlaceInvPrehladu.KomisneKarty), VlastnyEditObject)
        SpolFun.BindXpoCheckEdit(BCheckEditZaporneKarty, NameOf(NastavenieTlaceInvPrehladu.ZaporneKarty), VlastnyEditObject)
        SpolFun.BindXpoCheckEdit(BCheckEditDatum, NameOf(NastavenieTlaceInvPrehladu.TlacKuDatumu), VlastnyEditObject)
        SpolFun.BindXpoCheckEdit(BCheckEditPoSarziach, NameOf(NastavenieTlaceInvPrehladu.PoSarziach), VlastnyEditObject)
        SpolFun.BindXpoCheckEdit(BChEditTlacitNuloveSarze, NameOf(NastavenieTlaceInvPrehladu.TlacNuloveStavySarzi), VlastnyEditObject)
        SpolFun.BindXpoCheckEdit(BCheckEditTlacitBalenie, NameOf(NastavenieTlaceInvPrehladu.TlacitBalenie), VlastnyEditObject)
        SpolFun.BindXpoDateEdit(BDateEditDatumInv, NameOf(NastavenieTlaceInvPrehladu.DatumPehladu), Nothing, VlastnyEditObject)

        NastavSklad(panelKarta)
        ' unchecked date: the field is locked on the end of the current period (the check box's own handler)
        BCheckEditDatum_EditValueChanged(BCheckEditDatum, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' "Stav skladu" (row 212, TypCollection tRekapitulaciaHeader): one recapitulation of the chosen warehouse (and card
    ''' group) for the period of the sheet - the current period, or the period of the inventory date when the date is
    ''' chosen, as the inventory sheet picks it - summed by 021's tRekapitulacia over the stock cards (no non-stock cards),
    ''' grouped by Konstanta as uPanelSkladRekapitulacia does.
    ''' </summary>
    Private Function DajZoznamPreStavSkladu() As XPCollectionSunDisplay
        Dim lSklad As tSklad = VlastnyEditObject.Sklad
        Dim lSkladOid As Guid = lSklad.Oid
        Dim rot = Uow.AplikaciaData.ROT
        Dim obd As Integer = rot.Obdobie
        If BCheckEditDatum.Checked Then
            Dim datInv = CDate(BDateEditDatumInv.EditValue)
            If rot.AppRok.JeKalendarny Then
                obd = datInv.Month
            ElseIf Not rot.AppRok.TryObdobieZDatumu(datInv, obd) Then
                obd = rot.Obdobie
            End If
        End If
        Dim obdobie As String = CStr(obd).PadLeft(2, "0"c)

        Dim query = From k In New XPQuery(Of tKarta)(Uow) Where k.Katalog.Charakter <> eCharakterKarty.Neskladová AndAlso k.Sklad.Oid = lSkladOid
        If VlastnyEditObject.TovSkupina IsNot Nothing Then
            Dim lTsOid As Guid = VlastnyEditObject.TovSkupina.Oid
            query = query.Where(Function(k) k.Katalog.KartaSkupina.Oid = lTsOid)
        End If
        Dim zdroj = (From x In query Group x By kl = x.Konstanta Into Group)

        Dim rekapitulacia As New tRekapitulacia(Uow, zdroj, obdobie) With {.Sklad = lSklad, .KartaSkupina = VlastnyEditObject.TovSkupina}
        Dim hlavicka As New tRekapitulaciaHeader(Uow) With {
            .Obdobie = obdobie,
            .Rok = rot.AppRok.Rok,
            .VybraneSklady = lSklad.Nazov,
            .VybraneTS = If(VlastnyEditObject.TovSkupina Is Nothing, String.Empty, VlastnyEditObject.TovSkupina.Nazov),
            .Rekapitulacia = New List(Of tRekapitulacia) From {rekapitulacia}}

        Dim kolekcia As New XPCollectionSunDisplay(Uow, GetType(tRekapitulaciaHeader), False)
        kolekcia.Add(hlavicka)
        Return kolekcia
    End Function
End Class
End Namespace
