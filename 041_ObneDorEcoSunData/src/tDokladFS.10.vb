' Fills a tDokladFS document from a source document: either a price offer (VytvorFA) or an order
' (PriradObjednavku). Two overloads of PriradObjednavkuBezVyplnaniaUdajovTjSpravIbaVazbu only
' record the link to orders. Both full entry points follow the same path: set the DL/FA print
' flags, fill the organization, resolve Me.Typ, and call DokonciPrenosHlavicky to copy header
' data. They then copy the items, run post-processing and recompute totals. Me.Typ is shared state
' that must be resolved first, because header copying and later steps branch on its movement code.
' Many steps are switched by application-wide flags read from the application data.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public MustInherit Class tDokladFS
    Inherits tDoklad

    ''' <summary>
    ''' Copies header fields from the source into this document. It expects Me.Typ to be set
    ''' already; both callers resolve the type before calling, and the first two checks read
    ''' Me.Typ.TypPohybu.Kod.
    ''' </summary>
    Private Sub DokonciPrenosHlavicky(Hlavicka As tDoklad)
        ' Movement code 202 always forces the from-top VAT calculation; any other code takes the
        ' source's setting.
        If Me.Typ.TypPohybu.Kod = 202 Then
            Me.DphVypocet = eDphVypocet.Zhora
        Else
            Me.DphVypocet = Hlavicka.DphVypocet
        End If

        If Me.Typ.TypPohybu.Kod = 201 Then
            Me.FA = False
        End If

        Me.Zodpovedny = Hlavicka.Zodpovedny

        'ak prevadzka nie je ObrarelCentrala, tak je z objednavky povoleny prenos, co nie je ak je z Centraly, prebral by sa partner z objednavky
        If MyBase.oAplikaciaData.SpolocneAppData.ObrarelCentrala AndAlso Me.Partner IsNot Nothing Then
        Else
            ' Reached unless the ObrarelCentrala flag is on and a partner is already set; in that
            ' case the existing partner is kept.
            Me.Partner = Hlavicka.Partner
        End If

        ' Discounts are copied before the optional text transfer. Texts are copied only into
        ' fields that are still empty, so values the document already has win.
        PrenesZlavy(Hlavicka)

        If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PrenasatTextyNaDoklady Then
            If String.IsNullOrEmpty(Me.Poznamka) Then
                Me.Poznamka = Hlavicka.Poznamka
            End If

            If String.IsNullOrEmpty(Me.TextVrchny) Then
                Me.TextVrchny = Hlavicka.TextVrchny
            End If

            If String.IsNullOrEmpty(Me.TextSpodny) Then
                Me.TextSpodny = Hlavicka.TextSpodny
            End If
        End If

        ' HS is copied first so that ZmenaHSPodlaTypu adjusts the copied value for the current
        ' type; reversing the two lines would let the copy overwrite the adjustment.
        Me.HS = Hlavicka.HS
        Me.ZmenaHSPodlaTypu()
        Me.Doprava = Hlavicka.Doprava

        Me.PacketaVydajneMiesto = Hlavicka.PacketaVydajneMiesto

        ' An order (Zakazka) already set on the document is kept; only a missing one is taken from
        ' the source.
        If Me.Zakazka Is Nothing Then
            Me.Zakazka = Hlavicka.Zakazka
        End If

        If MyBase.oAplikaciaData.SpolocneAppData.Obvofen Then
            Me.Kategoria6 = Hlavicka.Kategoria6
        End If

        'ak sa vytvara VI, tak tu to nerobim, lebo tam sa to dokoncuje na preberaci tohto dosledku
        If Not SomVi Then
            ' Handles currency, VAT ID, bank accounts, exchange rate and addresses. When SomVi is
            ' set, these are left untouched here.
            DokonciHlavickuVEPE(Hlavicka)
        End If

        If Uow.AplikaciaDataEcoSun.SpolocneAppData.Quatavia Then
            ' This runs after the copy-if-empty text step, so with Quatavia the source texts always
            ' overwrite existing ones.
            Me.TextSpodny = Hlavicka.TextSpodny
            ' The DL variants and the plain-text variants are overwritten unconditionally too.
            ' Under this flag, all four lower-text fields mirror the source.
            Me.TextSpodnyDL = Hlavicka.TextSpodnyDL
            Me.TextSpodnyDLText = Hlavicka.TextSpodnyDLText
            Me.TextSpodnyText = Hlavicka.TextSpodnyText
        End If

        ' The offer number comes from CisloCP on an order, or from the Cislo of the offer itself
        ' when the source is a tDokladCP.
        If TypeOf Hlavicka Is tDokladOPF Then
            Dim objednavka As tDokladOPF = DirectCast(Hlavicka, tDokladOPF)
            Me.CisloCP = objednavka.CisloCP
        End If


        If TypeOf Hlavicka Is tDokladCP Then
            Dim CP As tDokladCP = DirectCast(Hlavicka, tDokladCP)
            Me.CisloCP = CP.Cislo.ToString
        End If
    End Sub

    ''' <summary>
    ''' Resolves currency from four cases. With no currency on either document, CudziaMena is False.
    ''' With currency only on the source, it is adopted. With currency only here, it is cleared.
    ''' With currency on both, the document keeps its own currency, whether or not it equals the
    ''' source's.
    ''' </summary>
    Private Sub DokonciHlavickuVEPE(Hlavicka As tDoklad)
        '' MENA
        '' ak je zadana mena v hlavicke dokladu FS, tak skontroluj ci je to ta ista mena
        If Me.Mena Is Nothing Then
            If Hlavicka.Mena IsNot Nothing Then
                Me.Mena = Hlavicka.Mena
                Me.CudziaMena = True
                Me.ZadavatVCudzejMene = Hlavicka.ZadavatVCudzejMene
                Me.ZadavatVCudzejMenePF = Hlavicka.ZadavatVCudzejMene
                ' Foreign-currency discounts are copied only in the cases where the document ends
                ' up with a currency. When the currency is cleared, they are not copied.
                PrenesCmZlavy(Hlavicka)
            Else
                Me.CudziaMena = False
            End If
        Else
            ' In every branch where currency is set or cleared, ZadavatVCudzejMenePF receives the
            ' source's ZadavatVCudzejMene, not a PF-specific value.
            If Hlavicka.Mena Is Nothing Then
                Me.Mena = Nothing
                Me.CudziaMena = False
                Me.ZadavatVCudzejMene = Hlavicka.ZadavatVCudzejMene
                Me.ZadavatVCudzejMenePF = Hlavicka.ZadavatVCudzejMene

            Else
                If Hlavicka.Mena Is Me.Mena Then
                    Me.CudziaMena = True
                    Me.ZadavatVCudzejMene = Hlavicka.ZadavatVCudzejMene
                    Me.ZadavatVCudzejMenePF = Hlavicka.ZadavatVCudzejMene
                    PrenesCmZlavy(Hlavicka)

                Else
                    Me.CudziaMena = True
                    Me.ZadavatVCudzejMene = Hlavicka.ZadavatVCudzejMene
                    Me.ZadavatVCudzejMenePF = Hlavicka.ZadavatVCudzejMene
                    PrenesCmZlavy(Hlavicka)

                End If
            End If
        End If

        ' The source's VAT ID is taken first. If the organizations differ by reference, the source
        ' organization's own ICDPH replaces it, which requires Hlavicka.Organizacia to be
        ' non-null.
        Me.ICDPH = Hlavicka.ICDPH
        If Not Me.Organizacia Is Hlavicka.Organizacia Then
            Me.ICDPH = Hlavicka.Organizacia.ICDPH
        End If

        If Me.BankovyUcet Is Nothing Then
            Me.BankovyUcet = Hlavicka.BankovyUcet
        End If

        ' Resolves the own organization for this unit of work. Its main account is the fallback
        ' for VlastnyBU when the source has none. An existing VlastnyBU is replaced in every case
        ' except when both the source value and the own organization are missing.
        Dim voq As tOrganizacia = DirectCast(Me.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(Me.Uow)

        If Hlavicka.VlastnyBU Is Nothing Then
            If voq IsNot Nothing Then
                Me.VlastnyBU = voq.HlavnyUcet
            End If
        Else
            Me.VlastnyBU = Hlavicka.VlastnyBU
        End If

        ''KURZ
        If Hlavicka.Kurz <> 0 And Me.Mena IsNot Nothing And Me.Kurz = 0 Then
            ' A rate is looked up only when the source has a nonzero rate, this document has a
            ' currency and its own rate is still 0. If the lookup for Datum returns 0, the rate
            ' list is reloaded and the lookup is retried once. A second 0 stays.
            Me.Kurz = Me.Mena.DajKurzPreDatum(Datum)
            If Me.Kurz = 0 Then
                DirectCast(MyBase.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppDataEcoSun.NacitajKurzListok()
                Me.Kurz = Me.Mena.DajKurzPreDatum(Datum)
            End If
        End If


        ' For tDokladVE only: a missing billing address comes from the organization, and a missing
        ' delivery address falls back to the billing address. Me.Organizacia must be set here.
        If TypeOf Me Is tDokladVE Then
            '' PO
            If Me.FakturacnaAdresa Is Nothing Then
                Me.FakturacnaAdresa = Me.Organizacia.FakturacnaAdresa
            End If

            If Me.AdresaDorucenia Is Nothing Then
                Me.AdresaDorucenia = Me.FakturacnaAdresa
            End If

        End If
    End Sub

    ''' <summary>
    ''' Builds this document from a price offer. It sets the DL/FA flags from lVybranyTypDokladu (0
    ''' DL only, 1 both, 2 FA only; other values leave them as they are), resolves the type, copies
    ''' the header, and copies the offer's items into new tPolFS rows. It then adds packaging items
    ''' and recomputes totals, in the document currency or by exchange rate.
    ''' </summary>
    Public Sub VytvorFA(CenovaPonuka As tDokladCPCD, NaSklad As tSklad, lVybranyTypDokladu As Integer)

        Dim lMaSady As Boolean = False

        'tu zistim ci je CP vlastna a ma aspon jednu polozku typu SADA, to v dalsom kroku pouzijem a tie sady rozlozim do poloziek
        Dim lCpBrarera As Boolean? = If(TypeOf CenovaPonuka Is tDokladCP, CenovaPonuka.Typ?.CPvlastna, False)
        ' Combined with the inner test, lMaSady becomes True only when the offer is a tDokladCP
        ' whose type has CPvlastna True and at least one item's card is a tKartaSkladova marked
        ' NaCpKalkulovatAkoSadu. If CPvlastna is Nothing, the inner IsNot Nothing check keeps
        ' lMaSady False.
        If lCpBrarera OrElse lCpBrarera Is Nothing Then
            'ak neni nastavene typyCP tak beriem ako to iste ako CPvlastna
            If CenovaPonuka.Polozky.Cast(Of tPolCPCD).Where(Function(x) TypeOf x.SkladKarta Is tKartaSkladova).Any(Function(x) DirectCast(x.SkladKarta, tKartaSkladova).NaCpKalkulovatAkoSadu) AndAlso lCpBrarera IsNot Nothing Then
                lMaSady = True
            End If
        End If

        'ak vyfakturujem zo zdrojovej CP, doplnim do CP referenciu na FA

        If TypeOf CenovaPonuka Is tDokladCP Then
            ' The back-reference is written to the source offer, so the offer object is modified
            ' as well as this document.
            DirectCast(CenovaPonuka, tDokladCP).SuvisiacaFA = Me
        End If

        '' CP
        '' nechcem aby sa hned prepocitala predajna cena ked pridam zlavu na CP-cku
        '' musel by som totiz vediet presne aku zlavu som vypocital do predajnych cien
        '' A to neviem
        CenovaPonuka.NepustajSumcen = True

        Select Case lVybranyTypDokladu
            Case 0
                Me.DL = True
                Me.FA = False
            Case 1
                Me.DL = True
                Me.FA = True

            Case 2
                Me.DL = False
                Me.FA = True

        End Select

        '' organizacia
        NaplnOrganizaciu(CenovaPonuka)

        'TyPohybu kod a oznacenie dokladu
        Me.Typ = Nothing

        ' Type lookup order: the organization's TypDokladuVE, then the offer type's ProtiTypCP_Fa,
        ' then the type with the lowest Kod among those matching Tpoh and the movement code
        ' derived by DajKodFAzCP.
        If Me.Organizacia.TypDokladuVE <> Guid.Empty Then
            Me.Typ = Me.Uow.FindObjectByOid(Of tDokladTyp)(Me.Organizacia.TypDokladuVE, True)
        End If

        If Me.Typ Is Nothing Then
            If CenovaPonuka.Typ.ProtiTypCP_Fa IsNot Nothing Then
                ' ak je na CP zadany typ FA tak sa tym riadim
                Me.Typ = CenovaPonuka.Typ.ProtiTypCP_Fa
            Else

                Dim lAkyTypFa As Integer = DajKodFAzCP(CenovaPonuka.Typ.TypPohybu.Kod)

                Dim lCrite As CriteriaOperator = CriteriaOperator.Parse("TypPohybu.Tpoh =? and TypPohybu.Kod =?", Me.Tpoh, lAkyTypFa)

                Dim kodTypu = Me.Uow.Evaluate(Of tDokladTyp)(CriteriaOperator.Parse("Min(Kod)"), lCrite)

                Me.Typ = Me.Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", kodTypu.ToString))

            End If
        End If

        Dim lSadzbaProDlPlatcuDPH As tDphSadzba = Nothing
        Dim lDlVyuzivaPlatcuDPH As Boolean = False
        If Me.Typ IsNot Nothing Then
            ' Movement codes 215 to 217 inclusive mark a delivery note that uses a fixed 0% rate.
            ' The rate valid on DatumDanPln is preferred, and any 0% rate is taken if none is
            ' valid on that date.
            If Me.Typ.TypPohybu.Kod >= 215 And Me.Typ.TypPohybu.Kod <= 217 Then
                'Dodací list platce DPH
                lDlVyuzivaPlatcuDPH = True
                lSadzbaProDlPlatcuDPH = Me.Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("({0} = 0) And ({1} <= ?) And ({2} >= ?)", NameOf(tDphSadzba.Percento), NameOf(tDphSadzba.PlatnostOd), NameOf(tDphSadzba.PlatnostDo)), Me.DatumDanPln, Me.DatumDanPln))
                If lSadzbaProDlPlatcuDPH Is Nothing Then
                    lSadzbaProDlPlatcuDPH = Me.Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("({0} = 0) ", NameOf(tDphSadzba.Percento))))
                End If
            End If
        End If

        If TypeOf CenovaPonuka Is tDokladCP Then
            If TypeOf Me Is tDokladVE Then
                Dim fVE = DirectCast(Me, tDokladVE)

                ' The external order number prefers the offer's VS_OBJ. CisloCD is used only when
                ' VS_OBJ has no value.
                If DataSpolFun.MaHodnotu(DirectCast(CenovaPonuka, tDokladCP).VS_OBJ) Then
                    fVE.CisloExternejOBJ = DirectCast(CenovaPonuka, tDokladCP).VS_OBJ
                Else
                    fVE.CisloExternejOBJ = DirectCast(CenovaPonuka, tDokladCP).CisloCD
                End If

            End If
        End If

        'prenesenie hlavicky dokladu
        DokonciPrenosHlavicky(CenovaPonuka)

        ' The C marking here and the O marking in PriradObjednavku record which kind of source the
        ' document was built from.
        Me.OznacX = "C"
        Me.OznacVx = "C"

        ' The sort is applied to the offer's own item collection, so the loop below creates rows
        ' in ascending PoradieRiadku order.
        Dim lZoradinPol As SortingCollection = New SortingCollection()
        lZoradinPol.Add(New SortProperty("PoradieRiadku", DevExpress.Xpo.DB.SortingDirection.Ascending))
        CType(CenovaPonuka.Polozky, DevExpress.Xpo.XPBaseCollection).Sorting = lZoradinPol

        For Each lPolozka As tPolCPCD In CenovaPonuka.Polozky

            Dim lJeSada As Boolean = False

            ' lJeSada is True for items whose card is not a set-calculated stock card. As a
            ' result, the price override further down applies only to the set cards themselves.
            If lMaSady AndAlso (Not TypeOf lPolozka.SkladKarta Is tKartaSkladova OrElse Not DirectCast(lPolozka.SkladKarta, tKartaSkladova).NaCpKalkulovatAkoSadu) Then
                lJeSada = True
            End If

            ' With Alderio, invoice-only documents skip items whose card is in warehouse "CP".
            If MyBase.oAplikaciaData.SpolocneAppData.Alderio AndAlso lPolozka.SkladKarta?.Sklad.Cislo = "CP" AndAlso lVybranyTypDokladu = 2 Then
            Else
                Dim lPolozka1 As New tPolFS(Me.Uow)
                lPolozka1.DokladFS = Me

                ' AplikacnaLogikaVypnuta stays True while values are imported and adjusted, and is
                ' set back to False just before the row is added to Polozky.
                lPolozka1.AplikacnaLogikaVypnuta = True

                lPolozka1.ImportPropertyFromPol(lPolozka, True)

                '' duplikuj informaciu do pola HsFaPol
                lPolozka1.HsFaPol = lPolozka.Hs


                '' aj v pripade ze je platca, typ DL to ma vypocitat s pevnou 0%
                If lDlVyuzivaPlatcuDPH Then
                    ' With a 0% rate, the gross price equals the net price. It is only rounded
                    ' with the configured precision: the domestic setting for CenaDph and the
                    ' foreign-currency setting for CmCenaDph.
                    lPolozka1.DphSadzba = lSadzbaProDlPlatcuDPH
                    Dim lZaokruhlenie As eZaokruhlenie = DirectCast(DirectCast(Me.Polozky.Session, UnitOfWorkEcoSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien
                    Dim lZaokruhlenieCM As eZaokruhlenie = DirectCast(DirectCast(Me.Polozky.Session, UnitOfWorkEcoSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZaokruhleniePredajnychCienCM
                    lPolozka1.CenaDph = Matematicke.Round2(lPolozka1.CenaBezDph, CInt(lZaokruhlenie))
                    lPolozka1.CmCenaDph = Matematicke.Round2(lPolozka1.CmCenaBezDph, CInt(lZaokruhlenieCM))
                End If


                ' Set cards take the offer's whole price instead of their own. SposobPrepoctu 0
                ' selects FinalnaCenaBezDPH. Any other value selects PredajnaCenaBezDPH, and
                ' DBNull counts as 1. The gross price is then derived from the top.
                If lMaSady AndAlso Not lJeSada Then
                    Dim lSposobPrepoctu As Object = CenovaPonuka.GetMemberValue("SposobPrepoctu")
                    If IsDBNull(lSposobPrepoctu) Then lSposobPrepoctu = 1

                    If lSposobPrepoctu = 0 Then
                        lPolozka1.CenaBezDph = CType(CenovaPonuka.GetMemberValue("FinalnaCenaBezDPH"), Decimal)
                    Else
                        lPolozka1.CenaBezDph = CType(CenovaPonuka.GetMemberValue("PredajnaCenaBezDPH"), Decimal)
                    End If


                    lPolozka1.CenaDph = lPolozka1.DajCiastkuPreDPH(eDphVypocet.Zhora)
                End If

                ' VAT fulfilment is computed after all price changes, so it sees the final net and
                ' gross values.
                lPolozka1.DphPlnenie = DajDphPlnenie(lPolozka1, True)

                lPolozka1.TagNum1 = lPolozka.TagNum1
                lPolozka1.BlokovanaCena = lPolozka.BlokovanaCena

                '' ak ide o rucne pridanu polozku, tak porozmyslam ako ju treba pre sklad riesit
                '' ak podla nazvu polozky viem vytiahnut kartu tak ju doplnim a povazujem za skladovu polozku
                If DataSpolFun.MaHodnotu(lPolozka.Nazov) _
                 And lPolozka.SkladKarta Is Nothing _
                 And lPolozka.Katalog Is Nothing Then
                    ' A manually typed row (name only, with no card and no catalog) gets a card
                    ' matched by name using the row's SposobPriradenia. A row with a catalog but
                    ' no card is handled by the next block instead; the two conditions never both
                    ' hold.
                    Me.Piradkartu(lPolozka1, NaSklad, lPolozka.SposobPriradenia, lPolozka.Nazov)
                End If

                '' ak polozka nema nastavenu kartu ale ma katalog tak skusim priradit kartu na sklad
                If lPolozka.SkladKarta Is Nothing _
                 And lPolozka.Katalog IsNot Nothing Then
                    PiradkartuNaSklad(lPolozka1, NaSklad)
                End If

                lPolozka1.AplikacnaLogikaVypnuta = False
                Me.Polozky.Add(lPolozka1)
            End If
        Next

        ''naplnenie povinnych poloziek obalu pripadne
        NaplnObalPolozky(CenovaPonuka)


        ''PREPOCET
        If CudziaMena = True Then
            PrepocetPoloziekKurz()
        Else
            Prepocet()
        End If


        ' EndEdit runs last, after items and totals are final.
        Me.EndEdit()
    End Sub

    ''' <summary>
    ''' priradi objednavky k dokladu iba vazbou, bez prenosu udajov
    ''' </summary>
    ''' <param name="obj">List objednavok</param>
    Public Sub PriradObjednavkuBezVyplnaniaUdajovTjSpravIbaVazbu(obj As List(Of tDokladOPF))
        ' Delegates each order to the single-order overload; an empty list changes nothing.
        For Each lobj As tDokladOPF In obj
            PriradObjednavkuBezVyplnaniaUdajovTjSpravIbaVazbu(lobj)
        Next lobj
    End Sub


    ''' <summary>
    ''' Records only the link to the order and marks the document as handling an order. No header
    ''' fields or items are copied.
    ''' </summary>
    Public Sub PriradObjednavkuBezVyplnaniaUdajovTjSpravIbaVazbu(obj As tDokladOPF)
        '' iba vloz objednavku, cim "napojis" objednavku na doklad FS

        Dim vazba = New tDokladOPF2FS(Me.Uow)
        vazba.DokladFS = Me
        vazba.Objednavka = obj

        Me.Objednavky.Add(vazba)
        Me.VybavovalObj = True
    End Sub

    ''' <summary>
    ''' Applies only to orders recognized by ObjednavkySumarnychKarietLorreRex.JeObjednavka. Every
    ''' item Oid of such an order must be in vybrane; for example, selecting 2 of 3 items throws. It
    ''' runs before PriradObjednavku changes anything.
    ''' </summary>
    Private Sub OverKopirovanieMaterialuLorreRex(obj As tDokladOPF, vybrane As ArrayList)
        '' na fakturu sa nemoze napojit cela objednavka materialu, ale len konkretne zvitky
        If Not ObjednavkySumarnychKarietLorreRex.JeObjednavka(obj) Then Exit Sub
        If obj.Polozky.Cast(Of tPolOPF)().Any(Function(pol) Not vybrane.Contains(pol.Oid)) Then
            Throw New InvalidOperationException("Najprv zadajte príjem konkrétnych zvitkov a potom ich napojte na riadok objednávky materiálu.")
        End If

    End Sub

    ''' <summary>
    ''' Links an order and fills this document from it. The order of steps matters. Validation comes
    ''' first, then print flags, the link record and organization. The type is resolved next, and
    ''' header copying must follow it because it reads Me.Typ. After that come the PF and payment
    ''' symbol fields, delivery routing, items via NaplnPolozkyZObj, and finally row renumbering.
    ''' </summary>
    Public Sub PriradObjednavku(Objednavka As tDokladOPF, lZoznamVybranych As ArrayList, zObjednavok As Boolean, lLenDL As Boolean,
                                Optional sposobNapojenia As eSposobNapojeniaObj = eSposobNapojeniaObj.Pripojit,
                                Optional sposobOcenenia As eSposobOceneniaPoloziekObj = eSposobOceneniaPoloziekObj.PodlaOBJ,
                                Optional sposobUplatneniaZliav As eSposobUplateniaZliav = eSposobUplateniaZliav.PodlaOBJ, Optional pTyp As tDokladTyp = Nothing,
                                Optional nekopirovatPolSNulovymMnozstvom As Boolean = False, Optional vystrahaRozdielPolozky As Text.StringBuilder = Nothing,
                                Optional pMusiSedietMnozstvo As Boolean = False, Optional lLenFa As Boolean = False)

        OverKopirovanieMaterialuLorreRex(Objednavka, lZoznamVybranych)

        ' The order's total recalculation is switched off before anything is copied from it, as is
        ' done with the offer in VytvorFA.
        Objednavka.NepustajSumcen = True

        ' SomVi makes DokonciPrenosHlavicky skip DokonciHlavickuVEPE for tDokladVI documents.
        If TypeOf Me Is tDokladVI Then
            SomVi = True
            If Uow.AplikaciaDataEcoSun.SpolocneAppData.Jaldebex Then
                DirectCast(Me, tDokladVI).VyradZoSkladuProtidoklad = True
            End If
        End If

        ''urci co sa bude tlacit do formularov
        If lLenDL Then
            ''len DL
            Me.DL = True
            ' lLenDL takes precedence over lLenFa. When neither is requested, both flags are set
            ' only if both were False; a flag already set is kept.
            Me.FA = False
        Else
            If lLenFa Then
                ''FA
                Me.DL = False
                Me.FA = True
            Else
                ''odhadnem ze vsetko
                If Me.DL = False And Me.FA = False Then
                    Me.DL = True
                    Me.FA = True
                End If
            End If
        End If


        'zaznam vazby na objednavku

        Dim vazba = New tDokladOPF2FS(Me.Uow)
        vazba.DokladFS = Me
        vazba.Objednavka = Objednavka

        ' The link record is passed to NaplnPolozkyZObj later, so copied items can refer to it.
        Me.Objednavky.Add(vazba)

        '' PF
        Me.DphVypocetPF = Objednavka.DphVypocetPF

        ' The organization is refilled unless this is a tDokladPE under Ralletix that already has
        ' one.
        If Not (AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Ralletix AndAlso TypeOf Me Is tDokladPE) OrElse Organizacia Is Nothing Then
            NaplnOrganizaciu(Objednavka)
        End If

        '' typ dokladu
        If SomVi Then
            ' For internal orders on a tDokladVI, the type comes from the order type's
            ' protiTypCP_Obj only when no type is set or the Baz flag is on. Transfer types also
            ' take their source and counter warehouse from the order type.
            If Objednavka.Typ.JeInternaObj() Then
                If Typ Is Nothing OrElse AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Baz Then
                    If Objednavka.Typ.protiTypCP_Obj IsNot Nothing Then Me.Typ = Objednavka.Typ.protiTypCP_Obj
                End If
                'ešte potrebujeme prebrať sklady - smer prevodu
                If Me.Typ?.JePrevod() = True Then
                    DirectCast(Me, tDokladVI).Sklad = Me.Uow.GetObjectByKey(Of tSklad)(Objednavka.Typ.SkladOid)
                    DirectCast(Me, tDokladVI).Protisklad = Me.Uow.GetObjectByKey(Of tSklad)(Objednavka.Typ.ProtiSkladOid)
                End If
            End If
        Else
            'TyPohybu kod a oznacenie dokladu
            If MozemZmenitTyp() Then
                ' The current type is saved so it can be restored if every lookup below finds
                ' nothing.
                Dim povTyp As tDokladTyp = Me.Typ
                Me.Typ = Nothing
                If pTyp IsNot Nothing Then
                    ' A disposed pTyp is reloaded by Oid through this unit of work. If no match is
                    ' found, FirstOrDefault gives Nothing.
                    If pTyp.IsDisposed Then
                        pTyp = New XPQuery(Of tDokladTyp)(Me.Uow).Where(Function(dt) dt.Oid = pTyp.Oid).FirstOrDefault()
                    End If

                    Me.Typ = pTyp
                End If
                ' An organization-specific type for tDokladVE or tDokladPE overrides pTyp whenever
                ' the organization defines one.
                If TypeOf Me Is tDokladVE Then
                    If Me.Organizacia.TypDokladuVE <> Guid.Empty Then
                        Me.Typ = Me.Uow.FindObjectByOid(Of tDokladTyp)(Me.Organizacia.TypDokladuVE, False)
                    End If
                ElseIf TypeOf Me Is tDokladPE Then
                    If Me.Organizacia.TypDokladuPE <> Guid.Empty Then
                        Me.Typ = Me.Uow.FindObjectByOid(Of tDokladTyp)(Me.Organizacia.TypDokladuPE, False)
                    End If
                End If


                ' A type is rejected when it is missing, fails OtestujKodFAaOD against the order's
                ' movement code, or is marked Neplatny. The order type's ProtiTypObjFa replaces it
                ' only if that counterpart is itself valid.
                If Me.Typ Is Nothing OrElse Not Me.OtestujKodFAaOD(Me.Typ.TypPohybu.Kod, Objednavka.Typ.TypPohybu.Kod) OrElse Me.Typ.Neplatny Then

                    'ak nie je zadane tak rozhodnem sa ako je nastavene v proti Type
                    If Objednavka.Typ?.ProtiTypObjFa IsNot Nothing AndAlso Not Objednavka.Typ?.ProtiTypObjFa.Neplatny Then
                        Me.Typ = Objednavka.Typ.ProtiTypObjFa
                    Else
                        Me.Typ = Nothing
                    End If
                End If

                If Me.Typ Is Nothing Then

                    Dim typObjednavky As tDokladTyp = Objednavka.Typ
                    Dim lKodTypuSFormatom As String = String.Empty
                    If typObjednavky?.TypPohybu?.Kod IsNot Nothing Then
                        Me.KodTypPohybuPF = typObjednavky.TypPohybu.Kod
                    End If

                    ' Last lookup: the lowest Kod among non-invalid types with this Tpoh and the
                    ' code derived by DajKodFAzOD. If Evaluate returns Nothing, the string stays
                    ' empty and no type is loaded.
                    Dim kodTyp As Integer = Me.DajKodFAzOD(Objednavka.Typ.TypPohybu.Kod, True)

                    Dim lCriteria As CriteriaOperator = CriteriaOperator.Parse("TypPohybu.Tpoh =? and TypPohybu.Kod =? and Neplatny=false", Me.Tpoh, kodTyp)

                    Dim vysledok As Object = Me.Uow.Evaluate(Of tDokladTyp)(CriteriaOperator.Parse("Min(Kod)"), lCriteria)
                    If vysledok IsNot Nothing Then
                        lKodTypuSFormatom = vysledok.ToString()
                    End If

                    If lKodTypuSFormatom.IsNotEmpty Then
                        Me.Typ = Me.Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", lKodTypuSFormatom))
                    End If
                End If

                ' If nothing was found, the type from before this call is restored rather than
                ' leaving the document without one.
                If Me.Typ Is Nothing Then Me.Typ = povTyp
            End If
        End If

        '' prevezmem vzdy udaje hlavicky z objednavky
        DokonciPrenosHlavicky(Objednavka)

        If zObjednavok Then
            Me.OznacX = "O"
            Me.OznacVx = "O"

            ' With the Baz flag on, an order whose type has PreEshop set removes this document
            ' from stock right after header copying.
            If MyBase.oAplikaciaData.SpolocneAppData.Baz AndAlso (Objednavka?.Typ IsNot Nothing) Then
                Dim vPreEshop As Boolean = CBool(Objednavka.Typ.GetMemberValue("PreEshop"))

                If vPreEshop = True Then
                    VyradZoSkladu()
                End If
            End If
        End If


        ' PF code and PF flag are copied for every final type except movement code 201. This needs
        ' Me.Typ to be non-null here.
        If Me.Typ.TypPohybu.Kod <> 201 Then
            Me.KodTypPohybuPF = Objednavka.Typ.TypPohybu.Kod
            Me.PriznakPF = Objednavka.PF
        End If

        ''PRIRADENIE OBJ
        Me.PriznakOBJ = Objednavka.OBJ

        If TypeOf Objednavka Is tDokladODPFV And TypeOf Me Is tDokladVE Then

            Dim lFS As tDokladVE = DirectCast(Me, tDokladVE)
            Dim lOBJ As tDokladODPFV = DirectCast(Objednavka, tDokladODPFV)


            '' forma uhrady sa prevezme z obj
            If Not DirectCast(MyBase.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.IgnorovatFormuUhradyZOBJ Then
                ' Only for a tDokladODPFV copied into a tDokladVE. The payment form comes from the
                ' order unless the global setting says to ignore it.
                lFS.FormaUhrady = lOBJ.FormaUhrady
            End If

            If lOBJ.ObrirexCPorPP() OrElse MyBase.oAplikaciaData.SpolocneAppData.Baz OrElse MyBase.oAplikaciaData.SpolocneAppData.selridex Then
                ' The payment symbol rules run in sequence, and a later match overwrites an
                ' earlier one. For example, under Baz an online-paid order first sets VS from
                ' lOBJ.VS, then replaces it with VS_OBJ.
                lFS.VS = lOBJ.VS
            End If

            If lOBJ.FormaUhrady = eFormaUhrady.OnlineZaplatene Or lOBJ.FormaUhrady = eFormaUhrady.OnlinePrevodNaUcet Then
                lFS.VS = lOBJ.VS_OBJ
            End If

            If lOBJ.DaliPodmienka() Then
                lFS.VS = lOBJ.VS_OBJ
            End If

            If MyBase.oAplikaciaData.SpolocneAppData.Daldavan AndAlso lOBJ.VS_OBJ.IsNotEmpty Then
                lFS.VS = lOBJ.VS_OBJ
            End If
        End If

        ''Prenesenie naviazania rozvozov
        ''zatial tu budem prenasat informaciu o rozvoze podla objednavky.

        Me.NastavRozvozPodlaObjednavky(Objednavka)

        '' Prenos poloziek

        NaplnPolozkyZObj(Objednavka, lZoznamVybranych, sposobNapojenia, sposobOcenenia, sposobUplatneniaZliav, vazba, True, nekopirovatPolSNulovymMnozstvom, vystrahaRozdielPolozky, pMusiSedietMnozstvo)

        ' Rows are renumbered after all items from the order have been added.
        ZmenPoradieRiadkuNaPolozkach()

        ''naviazanie priloh z objednavky
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Pelvira Then PrenesPrilohyZObjednavky(Objednavka)

    End Sub

End Class
