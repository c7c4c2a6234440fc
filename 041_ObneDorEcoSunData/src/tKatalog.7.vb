' Cascades each change of a catalog item's property into the fields, related records and
' settings-driven recalculations that depend on it, then passes the change on to the base class.
' Every block tests propertyName on its own, so one call runs only the blocks for that name, plus
' the shared settings lookup in the middle. Price blocks share the MenimCenuX guard: it is raised
' while a block writes the other half of a net/gross pair, and it makes nested notifications for
' that pair skip their own recalculation. They also set _cenaSaMenila and hand the old value to
' OdlozCeny before recomputing. Feature flags such as Galratro, Tormero, Pelvino, Evmevia and
' Dallevio from the application data choose which extra steps run. When AplikacnaLogikaVypnuta is
' set, none of this runs.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Partial Public Class tKatalog
    Inherits XpoEcoSunStav
    Implements IOasisCeny
    Implements IStromKategorii

    ''' <summary>
    ''' The blocks are separate If statements, not an If/ElseIf chain, so their order matters only
    ''' for the shared nastaveniaGlobal lookup, which every change that gets past the name and
    ''' number blocks reaches. Most blocks end with EndEdit, and the base class is told about the
    ''' change only after all dependent writes are done.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        ' With application logic switched off, the change goes straight to the base class and no
        ' dependent field, record or price is touched.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Return
        End If

        ' Only a variant's own name drives its Nazov. For a non-variant item, a change of
        ' VariantNazov leaves Nazov as it is.
        If propertyName = "VariantNazov" And VariantTyp = tKatalog.eVariantTyp.Variant Then
            Nazov = VariantNazov
        End If

        If propertyName = "Nazov" Then
            ' The handler is optional. When nothing is attached, the null-conditional call does
            ' nothing and the rename has no side effect.
            VypisInfoZmenaNazvu?.Invoke()
        End If

        'Uprava 07.10.2024
        If propertyName = "Cislo" Then

            VypisInfoZmenaNazvu?.Invoke()
            ' Every item in Varianty is given the same Cislo as this item, so the variants keep
            ' the parent's number.
            For Each var As tKatalog In Varianty
                var.Cislo = Cislo
            Next
            ' Exactly one source feeds VratGTIN: Cislo when Galratro is set, and otherwise EAN in
            ' the EAN branch.
            If oAplikaciaData.SpolocneAppData.Galratro Then
                VratGTIN(Cislo?.ToString)
            End If
            EndEdit()
        End If

        If propertyName = "Stav12" Then
            Me.ZmenenyStav = True
            '25.01.2021 Uprava sucet hmotnosti dielov pre delenie Variant
            If AplikaciaDataEcoSun.SpolocneAppData.LorreRex And Me.VariantTyp = tKatalog.eVariantTyp.Variant Then
                ' The weight is the sum of the twelve part weights. For example, 1.2 + 0.8 with
                ' ten zeros gives 2.0. It is recomputed only for variants under LorreRex, and only
                ' when Stav12 changes.
                Me.Hmotnost = Me.PE01 + Me.PE02 + Me.PE03 + Me.PE04 + Me.PE05 + Me.PE06 + Me.PE07 + Me.PE08 + Me.PE09 + Me.PE10 + Me.PE11 + Me.PE12
            End If
        End If

        If propertyName = "EAN" Then

            ' This is the other half of the Galratro choice made in the Cislo block. Without
            ' Galratro the GTIN comes from EAN, and an EAN that is Nothing is passed on as
            ' Nothing.
            If Not oAplikaciaData.SpolocneAppData.Galratro Then
                VratGTIN(Me.EAN?.ToString)
            End If

            ' Short codes are kept only under Tormero, and only when the user setting that turns
            ' off EAN trimming is not set. Because EAN.Length is read below, EAN must not be
            ' Nothing when this branch runs.
            If oAplikaciaData.SpolocneAppData.Tormero AndAlso
                    Not CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.UzivatelOasis.VypnutFunkciuOrezaniaEanov Then
                ' This looks for an existing card of this item whose code is 6 or 7 characters
                ' long. When one is found, it is reused and overwritten instead of adding a second
                ' short card.
                Dim povodnaEanKarta = Uow.FindObject(Of tEANKarty)(CriteriaOperator.Parse("(Len(Ean) = 6 OR Len(Ean) = 7) AND Katalog.Oid = ?", Oid))
                ' The short code is cut from EAN by the project's Substring helper, with positions
                ' EAN.Length - 6 and EAN.Length.
                Dim skratenyEan As String = ExtensionsString.Substring(EAN, EAN.Length - 6, EAN.Length, False, False)

                ' A clash is either another item whose EAN equals the short code or any EAN card
                ' already holding it. Either one forces a one-digit suffix below.
                Dim katalog = Uow.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("({0} = ?)", "EAN"), skratenyEan))
                Dim eanKarta = Uow.FindObject(Of tEANKarty)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ean"), skratenyEan))

                If katalog IsNot Nothing OrElse eanKarta IsNot Nothing Then
                    ' All 6- and 7-character cards that start with the short code are gathered,
                    ' from any item, to find which suffixes are already taken.
                    Dim eany = New XPCollection(Of tEANKarty)(Me.Uow, CriteriaOperator.Parse(String.Format("(Len(Ean) = 6 OR Len(Ean) = 7) AND StartsWith({0},?)", "Ean"), skratenyEan))
                    Dim [char] As List(Of Char) = New List(Of Char)

                    For Each eanKarty In eany
                        Dim pom = eanKarty.Ean

                        ' Only 7-character cards add to the list, by their seventh character. A
                        ' 6-character card is the bare code and carries no suffix.
                        If eanKarty.Ean.Length = 7 Then
                            [char].Add(pom.Chars(6))
                        End If
                    Next
                    ' Example: the only card found is "123456", so the list is empty and the new
                    ' code becomes "1234561".
                    If [char].Count = 0 Then
                        skratenyEan += "1"
                    Else
                        ' Example: cards "1234561" and "1234563" give '1' and '3'. The highest is
                        ' '3', so the new code is "1234564". The seventh character must be a digit
                        ' or Integer.Parse throws, and a highest '9' appends "10", which makes an
                        ' eight-character code.
                        Dim noveCislo = Integer.Parse(CStr([char].Max)) + 1
                        skratenyEan += noveCislo.ToString
                    End If
                End If

                If skratenyEan IsNot Nothing Then
                    ' A card is created only when none was found above. A new card is tied to this
                    ' item before it gets the code.
                    If povodnaEanKarta Is Nothing Then
                        povodnaEanKarta = New tEANKarty(Uow)
                        povodnaEanKarta.Katalog = Me
                    End If
                    povodnaEanKarta.Ean = skratenyEan
                    ' The card, new or reused, is added to EANy, and the same short code is copied
                    ' into NBZ_pole02.
                    EANy.Add(povodnaEanKarta)
                    NBZ_pole02 = skratenyEan
                End If
            End If
            EndEdit()
        End If


        If propertyName = "HlavnyDodavatel" Then
            ' Supplier changes on a variant do not touch Prevadzka or KatalogoveCislo. Only
            ' non-variant items sync with their main supplier.
            If VariantTyp <> tKatalog.eVariantTyp.Variant Then

                ' Clearing the main supplier also clears Prevadzka, and the Else branch below
                ' clears KatalogoveCislo.
                If HlavnyDodavatel Is Nothing Then Me.Prevadzka = Nothing


                If HlavnyDodavatel IsNot Nothing Then
                    ' A replaced supplier (oldValue set) always overrides the item's catalog
                    ' number with the new supplier's. A first assignment instead keeps whichever
                    ' side already has a number.
                    If oldValue IsNot Nothing Then
                        Me.KatalogoveCislo = HlavnyDodavatel.KatalogoveCislo
                        EndEdit()
                    Else
                        ' Example: on a first assignment, an item with KatalogoveCislo Nothing
                        ' takes the supplier's number. An item that already has "A-17" writes
                        ' "A-17" into the supplier.
                        If KatalogoveCislo Is Nothing Then
                            Me.KatalogoveCislo = HlavnyDodavatel.KatalogoveCislo
                        Else
                            HlavnyDodavatel.KatalogoveCislo = KatalogoveCislo
                        End If
                    End If

                Else
                    KatalogoveCislo = Nothing
                End If
            End If
        End If

        If propertyName = "KatalogoveCislo" Then
            ' Without a main supplier, a catalog number change is not synced and EndEdit is not
            ' called. For a variant, EndEdit runs but the supplier is left unchanged.
            If HlavnyDodavatel IsNot Nothing Then

                If Not VariantTyp = tKatalog.eVariantTyp.Variant Then
                    HlavnyDodavatel.KatalogoveCislo = KatalogoveCislo
                    HlavnyDodavatel.SetModified()
                End If
                EndEdit()
            End If
        End If

        If propertyName = "Skupinova" Then
            ' Only switching the group flag off has an effect: every item whose SkupinovaOid
            ' points at this item gets Guid.Empty, so it leaves the group.
            If Not Me.Skupinova Then
                Dim vsetkyVoSkupine = (From kat In Uow.Query(Of tKatalog) Where kat.SkupinovaOid = Me.Oid).ToList
                vsetkyVoSkupine.ForEach(Sub(kat) kat.SkupinovaOid = Guid.Empty)
            End If
        End If

        If propertyName = "KartaSkupina" Then
            ' Defaults come from the card group only for a new record and only when a group is
            ' set. Changing the group on an existing item copies nothing, but EndEdit still runs.
            If newValue IsNot Nothing AndAlso NovyZaznam Then

                Me.DphSadzba = Me.KartaSkupina.DphSadzba
                Me.Oddelenie = Me.KartaSkupina.Oddelenie
                ' The group copies its VAT rate and department first, and then applies its markups
                ' and its supplier to this item.
                Me.KartaSkupina.PrelozPrirazky(Me)
                Me.KartaSkupina.NastavDodavatela(Me)

            End If
            EndEdit()
        End If

        If propertyName = "DphSadzba" Then
            ' A VAT change recalculates sale prices twice: once through PrepoctyOasis for this
            ' item and once across all warehouses.
            PrepoctyOasis.PrepocetPredajnychCien(Me, Uow)
            PrepocetPredajnychCienNaVsetkychSkladoch()
            EndEdit()

        End If

        If propertyName = "CenaNakupBezDph" Then
            ' The guard makes this block skip when it runs from inside another price
            ' recalculation. In that case OdlozCeny, the recompute and EndEdit are all skipped.
            If Not MenimCenuX Then
                MenimCenuX = True
                _cenaSaMenila = True
                ' The True flag marks the net purchase price as the side that changed. The gross
                ' block below passes False with the same arguments.
                OdlozCeny(CenaNakupBezDph, CenaNakupSDph, oldValue, True, CenaNakupBezDphS, CenaNakupSDphS, ZHromadnejFunkcie, PlatnostCenaNakup, NovyZaznam)
                ' The paired price is recomputed only for edits from the edit form, always with
                ' two-decimal rounding and without the global settings. Other callers store the
                ' price as given.
                If ZmenaZEditForm Then
                    Dim CNB As Decimal = CenaNakupBezDph
                    Dim CNS As Decimal = CenaNakupSDph
                    ' Working from the net price, the gross price is derived with the wholesale
                    ' character. The gross-side block below works from the top with the retail
                    ' character instead.
                    PrepoctyOasis.VypocitajCenyZdola(CNB, CNS, DphSadzba, eCharakterCeny.Veľkoobchodná, eZaokruhlenie.Na_2_desatinne_miesta, False)
                    ' Results are written back gross first, then net, while the guard is still
                    ' raised. A nested notification from either write therefore skips this
                    ' recalculation.
                    CenaNakupSDph = CNS
                    CenaNakupBezDph = CNB
                End If
                MenimCenuX = False
                EndEdit()
            End If

        End If

        If propertyName = "CenaNakupSDph" Then
            If Not MenimCenuX Then
                MenimCenuX = True
                _cenaSaMenila = True
                OdlozCeny(CenaNakupBezDph, CenaNakupSDph, oldValue, False, CenaNakupBezDphS, CenaNakupSDphS, ZHromadnejFunkcie, PlatnostCenaNakup, NovyZaznam)
                If ZmenaZEditForm Then
                    Dim CNB As Decimal = CenaNakupBezDph
                    Dim CNS As Decimal = CenaNakupSDph
                    PrepoctyOasis.VypocitajCenyZhora(CNB, CNS, DphSadzba, eCharakterCeny.Maloobchodná, eZaokruhlenie.Na_2_desatinne_miesta, False)
                    CenaNakupSDph = CNS
                    CenaNakupBezDph = CNB
                End If
                MenimCenuX = False
                EndEdit()
            End If
        End If

        ' Everything below uses the global sale-price settings: each level's price character and
        ' the rounding mode for sale prices.
        Dim nastaveniaGlobal As tNastaveniaOasisGlobal = CType(Uow.AplikaciaData, AplikaciaDataEcoSun).Nastavenia.GlobalOasis
        Dim kurzCZ As Decimal = nastaveniaGlobal.KurzCZ


        If propertyName = "CenaBezDph1" Then
            If Not MenimCenuX Then
                ' Unlike the other levels, level 1 tests the guard before the character, so the
                ' Evmevia step in the Else branch is also skipped while the guard is raised.
                If nastaveniaGlobal.CharakterCeny1 = eCharakterCeny.Veľkoobchodná Or nastaveniaGlobal.CharakterCeny1 = eCharakterCeny.Kombinovaná Then
                    MenimCenuX = True
                    _cenaSaMenila = True
                    OdlozCeny(CenaBezDph1, CenaDph1, oldValue, True, CenaBezDph1S, CenaDph1S, ZHromadnejFunkcie, PlatnostCeny1, NovyZaznam)
                    Dim CB As Decimal = CenaBezDph1
                    Dim CS As Decimal = CenaDph1
                    PrepoctyOasis.VypocitajCenyZdola(CB, CS, DphSadzba, nastaveniaGlobal.CharakterCeny1, nastaveniaGlobal.ZaokruhleniePredajnychCien, False)
                    CenaDph1 = CS
                    CenaBezDph1 = CB

                    ' The markup is recomputed from the new price, and then, under Pelvino, a
                    ' dependent level is recalculated by exchange rate.
                    DajPrirazku(Me, "1", False, nastaveniaGlobal, Prirazka1)
                    If oAplikaciaData.SpolocneAppData.Pelvino Then
                        PrepocitajCenovuHladinuKurzom(6, 1, "",,)
                    End If
                    ' The guard is cleared before the Evmevia step, so the level written by
                    ' PrepocitajCenovuHladinuKurzom(2, 1, "czk") recalculates its own pair. That
                    ' step also runs when the character check fails.
                    MenimCenuX = False
                    If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Evmevia Then PrepocitajCenovuHladinuKurzom(2, 1, "czk")
                Else

                    If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Evmevia Then PrepocitajCenovuHladinuKurzom(2, 1, "czk")
                End If
                EndEdit()
            End If
        End If

        If propertyName = "CenaDph1" Then
            ' A gross-side edit of level 1 is recalculated only when the level's character is
            ' retail or combined. A combined level recalculates from whichever side was edited.
            If nastaveniaGlobal.CharakterCeny1 = eCharakterCeny.Maloobchodná Or nastaveniaGlobal.CharakterCeny1 = eCharakterCeny.Kombinovaná Then
                If Not MenimCenuX Then
                    MenimCenuX = True
                    _cenaSaMenila = True
                    OdlozCeny(CenaBezDph1, CenaDph1, oldValue, False, CenaBezDph1S, CenaDph1S, ZHromadnejFunkcie, PlatnostCeny1, NovyZaznam)
                    Dim CB As Decimal = CenaBezDph1
                    Dim CS As Decimal = CenaDph1
                    PrepoctyOasis.VypocitajCenyZhora(CB, CS, DphSadzba, nastaveniaGlobal.CharakterCeny1, nastaveniaGlobal.ZaokruhleniePredajnychCien, False)
                    CenaDph1 = CS
                    CenaBezDph1 = CB
                    ' The markup is derived only after both prices are final, so it reflects the
                    ' rounded pair and not the raw input.
                    DajPrirazku(Me, "1", False, nastaveniaGlobal, Prirazka1)
                    If oAplikaciaData.SpolocneAppData.Pelvino Then
                        PrepocitajCenovuHladinuKurzom(6, 1, String.Empty,,)
                    End If
                    MenimCenuX = False
                    EndEdit()
                End If
            End If
        End If

        If propertyName = "Prirazka1" Then
            ' When the markup came from an import flagged by NemenitCenyPodlaImportPrirazky, the
            ' prices stay as they are. Otherwise PrepocitajPrirazku derives the level's prices
            ' from the new markup.
            If Not NemenitCenyPodlaImportPrirazky Then
                PrepocitajPrirazku(Me, "1", False, nastaveniaGlobal)
                EndEdit()
            End If
        End If

        If propertyName = "CenaBezDph2" Then
            ' Levels 2 to 8 test the character first and the guard second. A net edit on a
            ' retail-only level therefore does nothing, not even EndEdit.
            If nastaveniaGlobal.CharakterCeny2 = eCharakterCeny.Veľkoobchodná Or nastaveniaGlobal.CharakterCeny2 = eCharakterCeny.Kombinovaná Then
                If Not MenimCenuX Then
                    MenimCenuX = True
                    _cenaSaMenila = True
                    OdlozCeny(CenaBezDph2, CenaDph2, oldValue, True, CenaBezDph2S, CenaDph2S, ZHromadnejFunkcie, PlatnostCeny2, NovyZaznam)
                    Dim CB As Decimal = CenaBezDph2
                    Dim CS As Decimal = CenaDph2
                    PrepoctyOasis.VypocitajCenyZdola(CB, CS, DphSadzba, nastaveniaGlobal.CharakterCeny2, nastaveniaGlobal.ZaokruhleniePredajnychCien, False)
                    CenaDph2 = CS
                    CenaBezDph2 = CB

                    DajPrirazku(Me, "2", False, nastaveniaGlobal, Prirazka2)
                    If oAplikaciaData.SpolocneAppData.Pelvino Then
                        PrepocitajCenovuHladinuKurzom(7, 2, "",)
                    End If
                    ' Only level 2 calls OznacKartu_cast1 after a price change, on both the net
                    ' and the gross side, while the guard is still raised.
                    OznacKartu_cast1()
                    MenimCenuX = False
                    EndEdit()
                End If
            End If
        End If

        If propertyName = "CenaDph2" Then
            If nastaveniaGlobal.CharakterCeny2 = eCharakterCeny.Maloobchodná Or nastaveniaGlobal.CharakterCeny2 = eCharakterCeny.Kombinovaná Then
                If Not MenimCenuX Then
                    MenimCenuX = True
                    _cenaSaMenila = True
                    OdlozCeny(CenaBezDph2, CenaDph2, oldValue, False, CenaBezDph2S, CenaDph2S, ZHromadnejFunkcie, PlatnostCeny2, NovyZaznam)
                    Dim CB As Decimal = CenaBezDph2
                    Dim CS As Decimal = CenaDph2
                    PrepoctyOasis.VypocitajCenyZhora(CB, CS, DphSadzba, nastaveniaGlobal.CharakterCeny2, nastaveniaGlobal.ZaokruhleniePredajnychCien, False)
                    CenaDph2 = CS
                    CenaBezDph2 = CB
                    DajPrirazku(Me, "2", False, nastaveniaGlobal, Prirazka2)
                    If oAplikaciaData.SpolocneAppData.Pelvino Then
                        PrepocitajCenovuHladinuKurzom(7, 2, String.Empty,,)
                    End If
                    OznacKartu_cast1()
                    MenimCenuX = False
                End If
                ' Here EndEdit sits outside the guard check, so it also runs when a nested
                ' notification skipped the recalculation.
                EndEdit()
            End If
        End If

        If propertyName = "Prirazka2" Then
            If Not NemenitCenyPodlaImportPrirazky Then
                PrepocitajPrirazku(Me, "2", False, nastaveniaGlobal)
                EndEdit()
            End If
        End If

        If propertyName = "CenaBezDph3" Then
            ' Level 3 follows the level 1 pattern. Under Pelvino it makes the same exchange-rate
            ' call that level 8 makes.
            If nastaveniaGlobal.CharakterCeny3 = eCharakterCeny.Veľkoobchodná Or nastaveniaGlobal.CharakterCeny3 = eCharakterCeny.Kombinovaná Then
                If Not MenimCenuX Then
                    MenimCenuX = True
                    _cenaSaMenila = True
                    OdlozCeny(CenaBezDph3, CenaDph3, oldValue, True, CenaBezDph3S, CenaDph3S, ZHromadnejFunkcie, PlatnostCeny3, NovyZaznam)
                    Dim CB As Decimal = CenaBezDph3
                    Dim CS As Decimal = CenaDph3
                    PrepoctyOasis.VypocitajCenyZdola(CB, CS, DphSadzba, nastaveniaGlobal.CharakterCeny3, nastaveniaGlobal.ZaokruhleniePredajnychCien, False)
                    CenaDph3 = CS
                    CenaBezDph3 = CB

                    DajPrirazku(Me, "3", False, nastaveniaGlobal, Prirazka3)
                    If oAplikaciaData.SpolocneAppData.Pelvino Then
                        PrepocitajCenovuHladinuKurzom(8, 3, "",)
                    End If
                    MenimCenuX = False
                End If
                EndEdit()
            End If
        End If

        If propertyName = "CenaDph3" Then
            If nastaveniaGlobal.CharakterCeny3 = eCharakterCeny.Maloobchodná Or nastaveniaGlobal.CharakterCeny3 = eCharakterCeny.Kombinovaná Then
                If Not MenimCenuX Then
                    MenimCenuX = True
                    _cenaSaMenila = True
                    OdlozCeny(CenaBezDph3, CenaDph3, oldValue, False, CenaBezDph3S, CenaDph3S, ZHromadnejFunkcie, PlatnostCeny3, NovyZaznam)
                    Dim CB As Decimal = CenaBezDph3
                    Dim CS As Decimal = CenaDph3
                    PrepoctyOasis.VypocitajCenyZhora(CB, CS, DphSadzba, nastaveniaGlobal.CharakterCeny3, nastaveniaGlobal.ZaokruhleniePredajnychCien, False)
                    CenaDph3 = CS
                    CenaBezDph3 = CB
                    DajPrirazku(Me, "3", False, nastaveniaGlobal, Prirazka3)

                    If oAplikaciaData.SpolocneAppData.Pelvino Then
                        PrepocitajCenovuHladinuKurzom(8, 3, String.Empty,,)
                    End If
                    MenimCenuX = False
                    EndEdit()
                End If
            End If
        End If

        If propertyName = "Prirazka3" Then
            If Not NemenitCenyPodlaImportPrirazky Then
                PrepocitajPrirazku(Me, "3", False, nastaveniaGlobal)
                EndEdit()
            End If
        End If

        If propertyName = "CenaBezDph4" Then
            ' Levels 4 and 5 have no Pelvino, Evmevia or Dallevio step. A price change there
            ' recomputes only its own pair and markup.
            If nastaveniaGlobal.CharakterCeny4 = eCharakterCeny.Veľkoobchodná Or nastaveniaGlobal.CharakterCeny4 = eCharakterCeny.Kombinovaná Then
                If Not MenimCenuX Then
                    MenimCenuX = True
                    _cenaSaMenila = True
                    OdlozCeny(CenaBezDph4, CenaDph4, oldValue, True, CenaBezDph4S, CenaDph4S, ZHromadnejFunkcie, PlatnostCeny4, NovyZaznam)
                    Dim CB As Decimal = CenaBezDph4
                    Dim CS As Decimal = CenaDph4
                    PrepoctyOasis.VypocitajCenyZdola(CB, CS, DphSadzba, nastaveniaGlobal.CharakterCeny4, nastaveniaGlobal.ZaokruhleniePredajnychCien, False)
                    CenaDph4 = CS
                    CenaBezDph4 = CB

                    DajPrirazku(Me, "4", False, nastaveniaGlobal, Prirazka4)
                    MenimCenuX = False
                    EndEdit()
                End If
            End If
        End If

        If propertyName = "Prirazka4" Then
            If Not NemenitCenyPodlaImportPrirazky Then
                PrepocitajPrirazku(Me, "4", False, nastaveniaGlobal)
                EndEdit()
            End If
        End If

        If propertyName = "CenaDph4" Then
            If nastaveniaGlobal.CharakterCeny4 = eCharakterCeny.Maloobchodná Or nastaveniaGlobal.CharakterCeny4 = eCharakterCeny.Kombinovaná Then
                If Not MenimCenuX Then
                    MenimCenuX = True
                    _cenaSaMenila = True
                    OdlozCeny(CenaBezDph4, CenaDph4, oldValue, False, CenaBezDph4S, CenaDph4S, ZHromadnejFunkcie, PlatnostCeny4, NovyZaznam)
                    Dim CB As Decimal = CenaBezDph4
                    Dim CS As Decimal = CenaDph4
                    PrepoctyOasis.VypocitajCenyZhora(CB, CS, DphSadzba, nastaveniaGlobal.CharakterCeny4, nastaveniaGlobal.ZaokruhleniePredajnychCien, False)
                    CenaDph4 = CS
                    CenaBezDph4 = CB

                    DajPrirazku(Me, "4", False, nastaveniaGlobal, Prirazka4)
                    MenimCenuX = False
                End If
                EndEdit()
            End If
        End If

        If propertyName = "CenaBezDph5" Then
            If nastaveniaGlobal.CharakterCeny5 = eCharakterCeny.Veľkoobchodná Or nastaveniaGlobal.CharakterCeny5 = eCharakterCeny.Kombinovaná Then
                If Not MenimCenuX Then
                    MenimCenuX = True
                    _cenaSaMenila = True
                    OdlozCeny(CenaBezDph5, CenaDph5, oldValue, True, CenaBezDph5S, CenaDph5S, ZHromadnejFunkcie, PlatnostCeny5, NovyZaznam)
                    Dim CB As Decimal = CenaBezDph5
                    Dim CS As Decimal = CenaDph5
                    PrepoctyOasis.VypocitajCenyZdola(CB, CS, DphSadzba, nastaveniaGlobal.CharakterCeny5, nastaveniaGlobal.ZaokruhleniePredajnychCien, False)
                    CenaDph5 = CS
                    CenaBezDph5 = CB

                    DajPrirazku(Me, "5", False, nastaveniaGlobal, Prirazka5)
                    MenimCenuX = False
                    EndEdit()
                End If
            End If
        End If

        If propertyName = "CenaDph5" Then
            If nastaveniaGlobal.CharakterCeny5 = eCharakterCeny.Maloobchodná Or nastaveniaGlobal.CharakterCeny5 = eCharakterCeny.Kombinovaná Then
                If Not MenimCenuX Then
                    MenimCenuX = True
                    _cenaSaMenila = True
                    OdlozCeny(CenaBezDph5, CenaDph5, oldValue, False, CenaBezDph5S, CenaDph5S, ZHromadnejFunkcie, PlatnostCeny5, NovyZaznam)
                    Dim CB As Decimal = CenaBezDph5
                    Dim CS As Decimal = CenaDph5
                    PrepoctyOasis.VypocitajCenyZhora(CB, CS, DphSadzba, nastaveniaGlobal.CharakterCeny5, nastaveniaGlobal.ZaokruhleniePredajnychCien, False)
                    CenaDph5 = CS
                    CenaBezDph5 = CB

                    DajPrirazku(Me, "5", False, nastaveniaGlobal, Prirazka5)
                    MenimCenuX = False
                End If
                EndEdit()
            End If
        End If

        If propertyName = "Prirazka5" Then
            If Not NemenitCenyPodlaImportPrirazky Then
                PrepocitajPrirazku(Me, "5", False, nastaveniaGlobal)
                EndEdit()
            End If
        End If

        If propertyName = "CenaBezDph6" Then
            ' Level 6 under Pelvino makes the same exchange-rate call as level 1, so an edit of
            ' either level recalculates that level pair.
            If nastaveniaGlobal.CharakterCeny6 = eCharakterCeny.Veľkoobchodná Or nastaveniaGlobal.CharakterCeny6 = eCharakterCeny.Kombinovaná Then
                If Not MenimCenuX Then
                    MenimCenuX = True
                    _cenaSaMenila = True
                    OdlozCeny(CenaBezDph6, CenaDph6, oldValue, True, CenaBezDph6S, CenaDph6S, ZHromadnejFunkcie, PlatnostCeny6, NovyZaznam)
                    Dim CB As Decimal = CenaBezDph6
                    Dim CS As Decimal = CenaDph6
                    PrepoctyOasis.VypocitajCenyZdola(CB, CS, DphSadzba, nastaveniaGlobal.CharakterCeny6, nastaveniaGlobal.ZaokruhleniePredajnychCien, False)
                    CenaDph6 = CS
                    CenaBezDph6 = CB

                    DajPrirazku(Me, "6", False, nastaveniaGlobal, Prirazka6)
                    If oAplikaciaData.SpolocneAppData.Pelvino Then
                        PrepocitajCenovuHladinuKurzom(6, 1, String.Empty,,)
                    End If
                    MenimCenuX = False
                End If
            End If
            ' Under Dallevio, the guard is saved and cleared so that the level written by
            ' PrepocitajCenovuHladinuKurzom(8, 6, ...) recalculates normally. Afterwards the guard
            ' is restored, so an enclosing recalculation stays protected. This step runs
            ' regardless of the level's character.
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Dallevio Then
                Dim pom As Boolean = MenimCenuX
                MenimCenuX = False
                PrepocitajCenovuHladinuKurzom(8, 6, "czk",, Nothing)
                MenimCenuX = pom
            End If
            EndEdit()
        End If

        If propertyName = "CenaDph6" Then
            ' The gross side of level 6 mirrors the net side. This includes the Dallevio step
            ' below, which runs whether or not the character check passed.
            If nastaveniaGlobal.CharakterCeny6 = eCharakterCeny.Maloobchodná Or nastaveniaGlobal.CharakterCeny6 = eCharakterCeny.Kombinovaná Then
                If Not MenimCenuX Then
                    MenimCenuX = True
                    _cenaSaMenila = True
                    OdlozCeny(CenaBezDph6, CenaDph6, oldValue, False, CenaBezDph6S, CenaDph6S, ZHromadnejFunkcie, PlatnostCeny6, NovyZaznam)
                    Dim CB As Decimal = CenaBezDph6
                    Dim CS As Decimal = CenaDph6
                    PrepoctyOasis.VypocitajCenyZhora(CB, CS, DphSadzba, nastaveniaGlobal.CharakterCeny6, nastaveniaGlobal.ZaokruhleniePredajnychCien, False)
                    CenaDph6 = CS
                    CenaBezDph6 = CB

                    DajPrirazku(Me, "6", False, nastaveniaGlobal, Prirazka6)
                    If oAplikaciaData.SpolocneAppData.Pelvino Then
                        PrepocitajCenovuHladinuKurzom(6, 1, String.Empty,,)
                    End If
                    MenimCenuX = False
                End If
            End If
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Dallevio Then
                Dim pom As Boolean = MenimCenuX
                MenimCenuX = False
                PrepocitajCenovuHladinuKurzom(8, 6, "czk",, Nothing)
                MenimCenuX = pom
            End If
            EndEdit()
        End If

        If propertyName = "Prirazka6" Then
            If Not NemenitCenyPodlaImportPrirazky Then
                PrepocitajPrirazku(Me, "6", False, nastaveniaGlobal)
                EndEdit()
            End If
        End If

        If propertyName = "CenaBezDph7" Then
            ' Level 7 shares its Pelvino call with level 2. Here EndEdit runs at the outer level,
            ' even when the character or guard check skips the recalculation.
            If nastaveniaGlobal.CharakterCeny7 = eCharakterCeny.Veľkoobchodná Or nastaveniaGlobal.CharakterCeny7 = eCharakterCeny.Kombinovaná Then
                If Not MenimCenuX Then
                    MenimCenuX = True
                    _cenaSaMenila = True
                    OdlozCeny(CenaBezDph7, CenaDph7, oldValue, True, CenaBezDph7S, CenaDph7S, ZHromadnejFunkcie, PlatnostCeny7, NovyZaznam)
                    Dim CB As Decimal = CenaBezDph7
                    Dim CS As Decimal = CenaDph7
                    PrepoctyOasis.VypocitajCenyZdola(CB, CS, DphSadzba, nastaveniaGlobal.CharakterCeny7, nastaveniaGlobal.ZaokruhleniePredajnychCien, False)
                    CenaDph7 = CS
                    CenaBezDph7 = CB

                    DajPrirazku(Me, "7", False, nastaveniaGlobal, Prirazka7)
                    If oAplikaciaData.SpolocneAppData.Pelvino Then
                        PrepocitajCenovuHladinuKurzom(7, 2, String.Empty,,)
                    End If
                    MenimCenuX = False
                End If
            End If
            EndEdit()

        End If

        If propertyName = "CenaDph7" Then
            If nastaveniaGlobal.CharakterCeny7 = eCharakterCeny.Maloobchodná Or nastaveniaGlobal.CharakterCeny7 = eCharakterCeny.Kombinovaná Then
                If Not MenimCenuX Then
                    MenimCenuX = True
                    _cenaSaMenila = True
                    OdlozCeny(CenaBezDph7, CenaDph7, oldValue, False, CenaBezDph7S, CenaDph7S, ZHromadnejFunkcie, PlatnostCeny7, NovyZaznam)
                    Dim CB As Decimal = CenaBezDph7
                    Dim CS As Decimal = CenaDph7
                    PrepoctyOasis.VypocitajCenyZhora(CB, CS, DphSadzba, nastaveniaGlobal.CharakterCeny7, nastaveniaGlobal.ZaokruhleniePredajnychCien, False)
                    CenaDph7 = CS
                    CenaBezDph7 = CB

                    DajPrirazku(Me, "7", False, nastaveniaGlobal, Prirazka7)
                    If oAplikaciaData.SpolocneAppData.Pelvino Then
                        PrepocitajCenovuHladinuKurzom(7, 2, String.Empty,,)
                    End If
                    MenimCenuX = False
                End If
            End If
            EndEdit()
        End If

        If propertyName = "Prirazka7" Then
            If Not NemenitCenyPodlaImportPrirazky Then
                PrepocitajPrirazku(Me, "7", False, nastaveniaGlobal)
                EndEdit()
            End If
        End If

        If propertyName = "CenaBezDph8" Then
            ' Level 8 shares its Pelvino call with level 3, and EndEdit runs only when the
            ' recalculation actually happened.
            If nastaveniaGlobal.CharakterCeny8 = eCharakterCeny.Veľkoobchodná Or nastaveniaGlobal.CharakterCeny8 = eCharakterCeny.Kombinovaná Then
                If Not MenimCenuX Then
                    MenimCenuX = True
                    _cenaSaMenila = True
                    OdlozCeny(CenaBezDph8, CenaDph8, oldValue, True, CenaBezDph8S, CenaDph8S, ZHromadnejFunkcie, PlatnostCeny8, NovyZaznam)
                    Dim CB As Decimal = CenaBezDph8
                    Dim CS As Decimal = CenaDph8
                    PrepoctyOasis.VypocitajCenyZdola(CB, CS, DphSadzba, nastaveniaGlobal.CharakterCeny8, nastaveniaGlobal.ZaokruhleniePredajnychCien, False)
                    CenaDph8 = CS
                    CenaBezDph8 = CB

                    DajPrirazku(Me, "8", False, nastaveniaGlobal, Prirazka8)
                    If oAplikaciaData.SpolocneAppData.Pelvino Then
                        PrepocitajCenovuHladinuKurzom(8, 3, String.Empty,,)
                    End If
                    MenimCenuX = False
                    EndEdit()
                End If
            End If
        End If

        If propertyName = "CenaDph8" Then
            If nastaveniaGlobal.CharakterCeny8 = eCharakterCeny.Maloobchodná Or nastaveniaGlobal.CharakterCeny8 = eCharakterCeny.Kombinovaná Then
                If Not MenimCenuX Then
                    MenimCenuX = True
                    _cenaSaMenila = True
                    OdlozCeny(CenaBezDph8, CenaDph8, oldValue, False, CenaBezDph8S, CenaDph8S, ZHromadnejFunkcie, PlatnostCeny8, NovyZaznam)
                    Dim CB As Decimal = CenaBezDph8
                    Dim CS As Decimal = CenaDph8
                    PrepoctyOasis.VypocitajCenyZhora(CB, CS, DphSadzba, nastaveniaGlobal.CharakterCeny8, nastaveniaGlobal.ZaokruhleniePredajnychCien, False)
                    CenaDph8 = CS
                    CenaBezDph8 = CB

                    DajPrirazku(Me, "8", False, nastaveniaGlobal, Prirazka8)
                    If oAplikaciaData.SpolocneAppData.Pelvino Then
                        PrepocitajCenovuHladinuKurzom(8, 3, String.Empty,,)
                    End If
                    MenimCenuX = False
                    EndEdit()
                End If
            End If
        End If

        If propertyName = "Prirazka8" Then
            If Not NemenitCenyPodlaImportPrirazky Then
                PrepocitajPrirazku(Me, "8", False, nastaveniaGlobal)
                EndEdit()
            End If
        End If


        If propertyName = "MJ" Then
            ' Every unit conversion whose reference unit was the old main unit is moved to the new
            ' one. The match is by reference, so a different object with the same values is not
            ' moved.
            For Each item As tMjPV In VsetkyMJ
                If item.ReferencnaMJ Is oldValue Then
                    item.ReferencnaMJ = CType(newValue, tMJ)
                End If
            Next

            EndEdit()
        End If

        If propertyName = "NBZ_Pole03" Then
            ' The helper returns a pair: whether the text needs adjusting, and the adjusted text.
            ' If the write re-enters this method, the helper must report no change for already
            ' adjusted text, or the cycle would not end.
            Dim res = DajUpravenyNazovNBZ_Pole03(NBZ_Pole03)
            If res.Item1 Then
                NBZ_Pole03 = res.Item2
            End If
        End If

        If propertyName = "Charakter" Then
            ' This applies only under Ellarel, to new non-stock items. Oddelenie becomes Nothing
            ' when no department has the code "04".
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Ellarel AndAlso Me.NovyZaznam _
                    AndAlso Me.Charakter = eCharakterKarty.Neskladová Then

                ' The department is looked up by code through the unit of work's query.
                ' FirstOrDefault takes the first match when several departments share that code.
                Me.Oddelenie = (From o In Me.Uow.Query(Of tOddelenie) Where o.Kod = "04").FirstOrDefault
            End If
        End If

        If propertyName = "PercentoLiehu" Then
            ' A change in alcohol percentage recalculates excise tax with the global standard
            ' rate, only under Lanrebex.
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Lanrebex Then
                ' The rate is always the global standard one, not an item-specific rate. Both
                ' Boolean arguments are passed as False.
                Dim stdSadzba = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.SpotrebnaDanSadzba
                Dim oPrepocty As New PrepoctyOasis(AplikaciaDataEcoSun)
                oPrepocty.PrepocitajSpotrebnuDanSadzbou(Me, stdSadzba, False, False)
                EndEdit()
            End If
        End If

        ' The base class is notified last. By then every dependent field, related record and price
        ' pair has already been updated for this change.
        MyBase.OnChanged(propertyName, oldValue, newValue)


    End Sub

End Class
