Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
' s17 g002pc: the form's set-up step its Load calls (InitValues), in no part: a new settings object for the current user,
' the editors bound to it (the members NastavKolekciuATypInventurnehoPodkladu and the filters read), the warehouse taken
' from the card panel, and the date field put in the state its check box shows.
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
End Class
End Namespace
