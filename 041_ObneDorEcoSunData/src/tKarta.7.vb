' Keeps a warehouse card's prices consistent whenever one of its fields changes, by reacting
' inside the persistent object's change notification. Each branch handles one property name. A
' purchase price or a price level change first backs up the old price pair through the catalogue
' (OdlozCeny), then recomputes the other half of the net/gross pair, then recomputes that level's
' markup. A markup change instead recomputes the prices from the markup. The MenimCenuX flag is
' shared by the purchase-price and level-price branches, so the writes made during one
' recomputation do not start another. The base handler runs last, after all derived values are in
' place.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Partial Public Class tKarta
    Inherits XpoEcoSunStav
    Implements IOasisCeny

#Region "Zmenove udalosti"
   ''' <summary>
   ''' Tests propertyName against each branch in turn, and at most one branch matches a given name.
   ''' A branch that does not match costs only the string comparison. The base OnChanged is called
   ''' on both paths, so the base class always receives the notification whether or not the price
   ''' logic runs.
   ''' </summary>
   Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
      ' With the application logic switched off, setting any price changes only that one field.
      ' Nothing is synchronised, backed up or recalculated.
      If AplikacnaLogikaVypnuta Then
         MyBase.OnChanged(propertyName, oldValue, newValue)
      Else
         ' CType throws InvalidCastException if the unit of work's AplikaciaData is not
         ' AplikaciaDataEcosun. oGlobal supplies each level's CharakterCenyN and the selling-price
         ' rounding that the branches below use.
         Dim oGlobal As tNastaveniaOasisGlobal = CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
         Dim kurz As Decimal = oGlobal.KurzCZ
         If propertyName = "KartaSkupina" Then
            If newValue IsNot Nothing Then
               ' Markups are translated from the group only for new records, so an existing card
               ' keeps its own markups when it moves to another group. Clearing the group to
               ' Nothing skips this step but still ends the edit.
               If NovyZaznam Then KartaSkupina.PrelozPrirazky(Me)
            End If
            EndEdit()
         End If
         ' Net purchase price. Under the SpolocneAppData flag, it is mirrored first to the
         ' matching warehouse 4 card, then backed up and recalculated on this card.
         If propertyName = "CenaNakupBezDphNeviazana" Then
            'ak zmenim cenu v sklade 1, tak zmenim aj v sklade 4
            If oAplikaciaData.SpolocneAppData.Tormero Then
               ' The partner card is the warehouse 4 card with the same catalogue number. If none
               ' exists in the unit of work, nothing is mirrored. The partner is in warehouse 4,
               ' so if its own handler reaches this branch, the warehouse test stops a second hop.
               If Sklad.Cislo = "1" Or Sklad.Cislo = "3" Then
                  Dim k4 As tKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Sklad.Cislo = 4 and Katalog.Cislo = ?", Katalog.Cislo))
                  If k4 IsNot Nothing Then k4.CenaNakupBezDph = newValue
               End If
            End If

            ' While MenimCenuX is True, any change raised by the writes below for the sibling
            ' price skips its own backup and recalculation. Without the flag, the net and gross
            ' prices would keep recalculating each other.
            If MenimCenuX = False Then
               MenimCenuX = True '-> zabran3 zacykleniu pri udalosti na zmenu ceny v sklade 1
               _cenaSaMenila = True
               ' The fourth argument is True in the net-price branches and False in the
               ' gross-price branches. It tells OdlozCeny which half of the pair the old value
               ' belongs to. The S fields and the validity field receive the backup.
               Katalog.OdlozCeny(CenaNakupBezDph, CenaNakupSDph, oldValue, True, CenaNakupBezDphS, CenaNakupSDphS, ZHromadnejFunkcie, PlatnostCenaNakup, NovyZaznam)
               ' The price is recomputed only when the edit comes from the card's edit form. Bulk
               ' changes and other callers leave the gross purchase price as it was.
               If ZmenaZEditForm Then 'ak menim v editacii karty, treba prepocitat
                  ' When the net price changes, the Zdola variant fills the gross price, with
                  ' wholesale character and rounding to whole crowns. The gross branch below uses
                  ' the Zhora variant with retail character instead.
                  PrepoctyOasis.VypocitajCenyZdola(CenaNakupBezDph, CenaNakupSDph, DajDphSadzba, eCharakterCeny.Veľkoobchodná, eZaokruhlenie.Koruny, False)
               End If
               MenimCenuX = False
               EndEdit()
            End If
         End If
         ' Only the synchronisation runs here: there is no guard, no backup and no recalculation
         ' on this card.
         If propertyName = "CenaNakupBezDphOnNeviazana" Then
            'ak zmenim cenu v sklade 1, tak zmenim aj v sklade 4
            If oAplikaciaData.SpolocneAppData.Tormero Then
               If Sklad.Cislo = "1" Or Sklad.Cislo = "3" Then
                  Dim k4 As tKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Sklad.Cislo = 4 and Katalog.Cislo = ?", Katalog.Cislo))
                  If k4 IsNot Nothing Then
                     k4.CenaNakupBezDphOn = newValue
                     ' Both level 1 prices of the partner card are rebuilt from its markup.
                     ' Example: CenaNakupSDphON 10.00 and Prirazka1 20 give 10.00 × 1.20 = 12.00
                     ' for CenaDph1; a net purchase price of 8.00 gives 9.60 for CenaBezDph1.
                     k4.CenaDph1 = k4.CenaNakupSDphON * (1 + k4.Prirazka1 / 100)
                     k4.CenaBezDph1 = k4.CenaNakupBezDphOn * (1 + k4.Prirazka1 / 100)
                  End If
               End If
            End If
         End If
         ' Gross purchase price. This mirrors the net branch above, but writes CenaNakupSDph on
         ' the partner card and passes False to OdlozCeny.
         If propertyName = "CenaNakupSDphNeviazana" Then
            'ak zmenim cenu v sklade 1, tak zmenim aj v sklade 4
            If oAplikaciaData.SpolocneAppData.Tormero Then
               If Sklad.Cislo = "1" Or Sklad.Cislo = "3" Then
                  Dim k4 As tKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Sklad.Cislo = 4 and Katalog.Cislo = ?", Katalog.Cislo))
                  If k4 IsNot Nothing Then k4.CenaNakupSDph = newValue
               End If
            End If

            If MenimCenuX = False Then
               MenimCenuX = True
               _cenaSaMenila = True
               Katalog.OdlozCeny(CenaNakupBezDph, CenaNakupSDph, oldValue, False, CenaNakupBezDphS, CenaNakupSDphS, ZHromadnejFunkcie, PlatnostCenaNakup, NovyZaznam)
               If ZmenaZEditForm Then 'ak menim v editacii karty, treba prepocitat
                  PrepoctyOasis.VypocitajCenyZhora(CenaNakupBezDph, CenaNakupSDph, DajDphSadzba, eCharakterCeny.Maloobchodná, eZaokruhlenie.Koruny, False)
               End If
               MenimCenuX = False
               EndEdit()
            End If
         End If
         ' A level N net price is processed only when that level's character is wholesale or
         ' combined. The steps are: back up, derive the gross price, then recompute PrirazkaN to
         ' two decimals from the new pair.
         If propertyName = "CenaBezDph1Neviazana" Then
            If oGlobal.CharakterCeny1 = eCharakterCeny.Veľkoobchodná Or oGlobal.CharakterCeny1 = eCharakterCeny.Kombinovaná Then
               If MenimCenuX = False Then
                  MenimCenuX = True
                  _cenaSaMenila = True
                  Katalog.OdlozCeny(CenaBezDph1, CenaDph1, oldValue, True, CenaBezDph1S, CenaDph1S, ZHromadnejFunkcie, PlatnostCeny1, NovyZaznam)
                  PrepoctyOasis.VypocitajCenyZdola(CenaBezDph1, CenaDph1, DajDphSadzba, oGlobal.CharakterCeny1, oGlobal.ZaokruhleniePredajnychCien, False)
                  tKatalog.DajPrirazku(Me, "1", True, oGlobal, Prirazka1, eZaokruhlenie.Na_dve_desatinne_miesta)
                  ' Under the SpolocneAppData flag, other price levels are rebuilt from this one
                  ' through PrepocitajCenovuHladinuKurzom. The argument pairs are (6,1) for levels
                  ' 1 and 6, (7,2) for levels 2 and 7, and (8,3) for levels 3 and 8. Levels 4 and
                  ' 5 make no such call.
                  If oAplikaciaData.SpolocneAppData.Pelvino Then Katalog.PrepocitajCenovuHladinuKurzom(6, 1, String.Empty, Nothing, Me)
                  MenimCenuX = False
                  ' EndEdit sits inside the guard here. A change that arrives while MenimCenuX is
                  ' already True ends no edit in this branch.
                  EndEdit()
               End If
            End If
         End If
         ' The gross side needs retail or combined character. With combined character both halves
         ' propagate. With wholesale character, an edited gross price is stored as typed and
         ' nothing is derived from it.
         If propertyName = "CenaDph1Neviazana" Then
            If oGlobal.CharakterCeny1 = eCharakterCeny.Maloobchodná Or oGlobal.CharakterCeny1 = eCharakterCeny.Kombinovaná Then
               If MenimCenuX = False Then
                  MenimCenuX = True
                  _cenaSaMenila = True
                  Katalog.OdlozCeny(CenaBezDph1, CenaDph1, oldValue, False, CenaBezDph1S, CenaDph1S, ZHromadnejFunkcie, PlatnostCeny1, NovyZaznam)
                  PrepoctyOasis.VypocitajCenyZhora(CenaBezDph1, CenaDph1, DajDphSadzba, oGlobal.CharakterCeny1, oGlobal.ZaokruhleniePredajnychCien, False)
                  tKatalog.DajPrirazku(Me, "1", True, oGlobal, Prirazka1, eZaokruhlenie.Na_dve_desatinne_miesta)
                  If oAplikaciaData.SpolocneAppData.Pelvino Then Katalog.PrepocitajCenovuHladinuKurzom(6, 1, String.Empty, Nothing, Me)
                  MenimCenuX = False
                  EndEdit()
               End If
            End If
         End If
         ' A markup change recomputes the level's prices from the markup through
         ' PrepocitajPrirazku, with no MenimCenuX guard. It is skipped while
         ' NemenitCenyPodlaImportPrirazky is set, so an import that writes prices and markups
         ' together keeps the imported prices.
         If propertyName = "Prirazka1Neviazana" Then
            If Not NemenitCenyPodlaImportPrirazky Then 'zmena ceny pri importe nema prepocitavat ceny podla prirazky / vychadzat z uctovnych cien
               tKatalog.PrepocitajPrirazku(Me, "1", True, oGlobal, eZaokruhlenie.Na_dve_desatinne_miesta)
               EndEdit()
            End If
         End If
         ' Level 2 net price: the same steps as level 1, using CharakterCeny2, Prirazka2 and the
         ' (7,2) level recalculation.
         If propertyName = "CenaBezDph2Neviazana" Then
            If oGlobal.CharakterCeny2 = eCharakterCeny.Veľkoobchodná Or oGlobal.CharakterCeny2 = eCharakterCeny.Kombinovaná Then
               If MenimCenuX = False Then
                  MenimCenuX = True
                  _cenaSaMenila = True
                  Katalog.OdlozCeny(CenaBezDph2, CenaDph2, oldValue, True, CenaBezDph2S, CenaDph2S, ZHromadnejFunkcie, PlatnostCeny2, NovyZaznam)
                  PrepoctyOasis.VypocitajCenyZdola(CenaBezDph2, CenaDph2, DajDphSadzba, oGlobal.CharakterCeny2, oGlobal.ZaokruhleniePredajnychCien, False)
                  tKatalog.DajPrirazku(Me, "2", True, oGlobal, Prirazka2, eZaokruhlenie.Na_dve_desatinne_miesta)
                  If oAplikaciaData.SpolocneAppData.Pelvino Then Katalog.PrepocitajCenovuHladinuKurzom(7, 2, String.Empty, Nothing, Me)
                  MenimCenuX = False
                  EndEdit()
               End If
            End If
         End If
         ' Level 2 gross price: the retail-or-combined counterpart of the branch above.
         If propertyName = "CenaDph2Neviazana" Then
            If oGlobal.CharakterCeny2 = eCharakterCeny.Maloobchodná Or oGlobal.CharakterCeny2 = eCharakterCeny.Kombinovaná Then
               If MenimCenuX = False Then
                  MenimCenuX = True
                  _cenaSaMenila = True
                  Katalog.OdlozCeny(CenaBezDph2, CenaDph2, oldValue, False, CenaBezDph2S, CenaDph2S, ZHromadnejFunkcie, PlatnostCeny2, NovyZaznam)
                  PrepoctyOasis.VypocitajCenyZhora(CenaBezDph2, CenaDph2, DajDphSadzba, oGlobal.CharakterCeny2, oGlobal.ZaokruhleniePredajnychCien, False)
                  tKatalog.DajPrirazku(Me, "2", True, oGlobal, Prirazka2, eZaokruhlenie.Na_dve_desatinne_miesta)
                  If oAplikaciaData.SpolocneAppData.Pelvino Then Katalog.PrepocitajCenovuHladinuKurzom(7, 2, String.Empty, Nothing, Me)
                  MenimCenuX = False
                  EndEdit()
               End If
            End If
         End If
         ' The level 2 markup follows the same import rule as level 1.
         If propertyName = "Prirazka2Neviazana" Then
            If Not NemenitCenyPodlaImportPrirazky Then
               tKatalog.PrepocitajPrirazku(Me, "2", True, oGlobal, eZaokruhlenie.Na_dve_desatinne_miesta)
               EndEdit()
            End If
         End If
         ' Level 3 net price: the same steps, using CharakterCeny3, Prirazka3 and the (8,3) level
         ' recalculation.
         If propertyName = "CenaBezDph3Neviazana" Then
            If oGlobal.CharakterCeny3 = eCharakterCeny.Veľkoobchodná Or oGlobal.CharakterCeny3 = eCharakterCeny.Kombinovaná Then
               If MenimCenuX = False Then
                  MenimCenuX = True
                  _cenaSaMenila = True
                  Katalog.OdlozCeny(CenaBezDph3, CenaDph3, oldValue, True, CenaBezDph3S, CenaDph3S, ZHromadnejFunkcie, PlatnostCeny3, NovyZaznam)
                  PrepoctyOasis.VypocitajCenyZdola(CenaBezDph3, CenaDph3, DajDphSadzba, oGlobal.CharakterCeny3, oGlobal.ZaokruhleniePredajnychCien, False)
                  tKatalog.DajPrirazku(Me, "3", True, oGlobal, Prirazka3, eZaokruhlenie.Na_dve_desatinne_miesta)
                  If oAplikaciaData.SpolocneAppData.Pelvino Then Katalog.PrepocitajCenovuHladinuKurzom(8, 3, String.Empty, Nothing, Me)
                  MenimCenuX = False
                  EndEdit()
               End If
            End If
         End If
         ' Level 3 gross price: the gross-side counterpart, with the same (8,3) call.
         If propertyName = "CenaDph3Neviazana" Then
            If oGlobal.CharakterCeny3 = eCharakterCeny.Maloobchodná Or oGlobal.CharakterCeny3 = eCharakterCeny.Kombinovaná Then
               If MenimCenuX = False Then
                  MenimCenuX = True
                  _cenaSaMenila = True
                  Katalog.OdlozCeny(CenaBezDph3, CenaDph3, oldValue, False, CenaBezDph3S, CenaDph3S, ZHromadnejFunkcie, PlatnostCeny3, NovyZaznam)
                  PrepoctyOasis.VypocitajCenyZhora(CenaBezDph3, CenaDph3, DajDphSadzba, oGlobal.CharakterCeny3, oGlobal.ZaokruhleniePredajnychCien, False)
                  tKatalog.DajPrirazku(Me, "3", True, oGlobal, Prirazka3, eZaokruhlenie.Na_dve_desatinne_miesta)
                  If oAplikaciaData.SpolocneAppData.Pelvino Then Katalog.PrepocitajCenovuHladinuKurzom(8, 3, String.Empty, Nothing, Me)
                  MenimCenuX = False
                  EndEdit()
               End If
            End If
         End If
         ' Level 3 markup recomputes the level 3 prices unless an import markup change is in
         ' progress.
         If propertyName = "Prirazka3Neviazana" Then
            If Not NemenitCenyPodlaImportPrirazky Then
               tKatalog.PrepocitajPrirazku(Me, "3", True, oGlobal, eZaokruhlenie.Na_dve_desatinne_miesta)
               EndEdit()
            End If
         End If
         ' Level 4 net price follows the same pattern as levels 1 to 3, but with no level
         ' recalculation under the SpolocneAppData flag.
         If propertyName = "CenaBezDph4Neviazana" Then
            If oGlobal.CharakterCeny4 = eCharakterCeny.Veľkoobchodná Or oGlobal.CharakterCeny4 = eCharakterCeny.Kombinovaná Then
               If MenimCenuX = False Then
                  MenimCenuX = True
                  _cenaSaMenila = True
                  Katalog.OdlozCeny(CenaBezDph4, CenaDph4, oldValue, True, CenaBezDph4S, CenaDph4S, ZHromadnejFunkcie, PlatnostCeny4, NovyZaznam)
                  PrepoctyOasis.VypocitajCenyZdola(CenaBezDph4, CenaDph4, DajDphSadzba, oGlobal.CharakterCeny4, oGlobal.ZaokruhleniePredajnychCien, False)
                  tKatalog.DajPrirazku(Me, "4", True, oGlobal, Prirazka4, eZaokruhlenie.Na_dve_desatinne_miesta)
                  MenimCenuX = False
                  EndEdit()
               End If
            End If
         End If
         ' Level 4 gross price: like the net branch, with no level recalculation.
         If propertyName = "CenaDph4Neviazana" Then
            If oGlobal.CharakterCeny4 = eCharakterCeny.Maloobchodná Or oGlobal.CharakterCeny4 = eCharakterCeny.Kombinovaná Then
               If MenimCenuX = False Then
                  MenimCenuX = True
                  _cenaSaMenila = True
                  Katalog.OdlozCeny(CenaBezDph4, CenaDph4, oldValue, False, CenaBezDph4S, CenaDph4S, ZHromadnejFunkcie, PlatnostCeny4, NovyZaznam)
                  PrepoctyOasis.VypocitajCenyZhora(CenaBezDph4, CenaDph4, DajDphSadzba, oGlobal.CharakterCeny4, oGlobal.ZaokruhleniePredajnychCien, False)
                  tKatalog.DajPrirazku(Me, "4", True, oGlobal, Prirazka4, eZaokruhlenie.Na_dve_desatinne_miesta)
                  MenimCenuX = False
                  EndEdit()
               End If
            End If
         End If
         ' Level 4 markup: the same import rule as the other levels.
         If propertyName = "Prirazka4Neviazana" Then
            If Not NemenitCenyPodlaImportPrirazky Then
               tKatalog.PrepocitajPrirazku(Me, "4", True, oGlobal, eZaokruhlenie.Na_dve_desatinne_miesta)
               EndEdit()
            End If
         End If
         ' Level 5 net price: the same as level 4, with no level recalculation.
         If propertyName = "CenaBezDph5Neviazana" Then
            If oGlobal.CharakterCeny5 = eCharakterCeny.Veľkoobchodná Or oGlobal.CharakterCeny5 = eCharakterCeny.Kombinovaná Then
               If MenimCenuX = False Then
                  MenimCenuX = True
                  _cenaSaMenila = True
                  Katalog.OdlozCeny(CenaBezDph5, CenaDph5, oldValue, True, CenaBezDph5S, CenaDph5S, ZHromadnejFunkcie, PlatnostCeny5, NovyZaznam)
                  PrepoctyOasis.VypocitajCenyZdola(CenaBezDph5, CenaDph5, DajDphSadzba, oGlobal.CharakterCeny5, oGlobal.ZaokruhleniePredajnychCien, False)
                  tKatalog.DajPrirazku(Me, "5", True, oGlobal, Prirazka5, eZaokruhlenie.Na_dve_desatinne_miesta)
                  MenimCenuX = False
                  EndEdit()
               End If
            End If
         End If
         ' Level 5 gross price: the gross-side counterpart of the branch above.
         If propertyName = "CenaDph5Neviazana" Then
            If oGlobal.CharakterCeny5 = eCharakterCeny.Maloobchodná Or oGlobal.CharakterCeny5 = eCharakterCeny.Kombinovaná Then
               If MenimCenuX = False Then
                  MenimCenuX = True
                  _cenaSaMenila = True
                  Katalog.OdlozCeny(CenaBezDph5, CenaDph5, oldValue, False, CenaBezDph5S, CenaDph5S, ZHromadnejFunkcie, PlatnostCeny5, NovyZaznam)
                  PrepoctyOasis.VypocitajCenyZhora(CenaBezDph5, CenaDph5, DajDphSadzba, oGlobal.CharakterCeny5, oGlobal.ZaokruhleniePredajnychCien, False)
                  tKatalog.DajPrirazku(Me, "5", True, oGlobal, Prirazka5, eZaokruhlenie.Na_dve_desatinne_miesta)
                  MenimCenuX = False
                  EndEdit()
               End If
            End If
         End If
         ' Level 5 markup recomputes the level 5 prices from Prirazka5.
         If propertyName = "Prirazka5Neviazana" Then
            If Not NemenitCenyPodlaImportPrirazky Then
               tKatalog.PrepocitajPrirazku(Me, "5", True, oGlobal, eZaokruhlenie.Na_dve_desatinne_miesta)
               EndEdit()
            End If
         End If
         ' Level 6 differs from levels 1 to 5. Its guarded block does not call EndEdit, and the
         ' block after it runs whatever the character and whether or not the guard was free.
         If propertyName = "CenaBezDph6Neviazana" Then
            If oGlobal.CharakterCeny6 = eCharakterCeny.Veľkoobchodná Or oGlobal.CharakterCeny6 = eCharakterCeny.Kombinovaná Then
               If MenimCenuX = False Then
                  MenimCenuX = True
                  _cenaSaMenila = True
                  Katalog.OdlozCeny(CenaBezDph6, CenaDph6, oldValue, True, CenaBezDph6S, CenaDph6S, ZHromadnejFunkcie, PlatnostCeny6, NovyZaznam)
                  PrepoctyOasis.VypocitajCenyZdola(CenaBezDph6, CenaDph6, DajDphSadzba, oGlobal.CharakterCeny6, oGlobal.ZaokruhleniePredajnychCien, False)
                  tKatalog.DajPrirazku(Me, "6", True, oGlobal, Prirazka6, eZaokruhlenie.Na_dve_desatinne_miesta)

                  ' Level 6 calls the same (6,1) level recalculation as level 1.
                  If oAplikaciaData.SpolocneAppData.Pelvino Then Katalog.PrepocitajCenovuHladinuKurzom(6, 1, String.Empty, Nothing, Me)
                  MenimCenuX = False
               End If
            End If

            ' Under the SpolocneAppDataEcoSun flag, another level is rebuilt from level 6 with
            ' "czk" as the third argument.
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Dallevio Then
               ' The flag is saved and cleared, so changes raised by PrepocitajCenovuHladinuKurzom
               ' go through this handler's normal branches. It is then restored. If this change
               ' arrived while an outer recalculation held the flag, that outer guard is still in
               ' force on return.
               Dim vMenimCenu As Boolean = MenimCenuX
               MenimCenuX = False
               Katalog.PrepocitajCenovuHladinuKurzom(8, 6, "czk", Nothing, Me)
               MenimCenuX = vMenimCenu
            End If
            ' EndEdit runs for every level 6 net price change, including one that arrives while
            ' MenimCenuX is True.
            EndEdit()
         End If
         ' Level 6 gross price: the same structure as the net branch, including the unguarded
         ' block and the EndEdit that always runs.
         If propertyName = "CenaDph6Neviazana" Then
            If oGlobal.CharakterCeny6 = eCharakterCeny.Maloobchodná Or oGlobal.CharakterCeny6 = eCharakterCeny.Kombinovaná Then
               If MenimCenuX = False Then
                  MenimCenuX = True
                  _cenaSaMenila = True
                  Katalog.OdlozCeny(CenaBezDph6, CenaDph6, oldValue, False, CenaBezDph6S, CenaDph6S, ZHromadnejFunkcie, PlatnostCeny6, NovyZaznam)
                  PrepoctyOasis.VypocitajCenyZhora(CenaBezDph6, CenaDph6, DajDphSadzba, oGlobal.CharakterCeny6, oGlobal.ZaokruhleniePredajnychCien, False)
                  tKatalog.DajPrirazku(Me, "6", True, oGlobal, Prirazka6, eZaokruhlenie.Na_dve_desatinne_miesta)
                  If oAplikaciaData.SpolocneAppData.Pelvino Then Katalog.PrepocitajCenovuHladinuKurzom(6, 1, String.Empty, Nothing, Me)
                  MenimCenuX = False
               End If
            End If

            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Dallevio Then
               Dim vMenimCenu As Boolean = MenimCenuX
               MenimCenuX = False
               Katalog.PrepocitajCenovuHladinuKurzom(8, 6, "czk", Nothing, Me)
               MenimCenuX = vMenimCenu
            End If
            EndEdit()
         End If
         ' Level 6 markup recomputes the level 6 prices unless an import markup change is in
         ' progress.
         If propertyName = "Prirazka6Neviazana" Then
            If Not NemenitCenyPodlaImportPrirazky Then
               tKatalog.PrepocitajPrirazku(Me, "6", True, oGlobal, eZaokruhlenie.Na_dve_desatinne_miesta)
               EndEdit()
            End If
         End If

         ' Level 7 has no extra block after its guard, but, like level 6, it ends the edit even
         ' when the guard blocked the recalculation.
         If propertyName = "CenaBezDph7Neviazana" Then
            If oGlobal.CharakterCeny7 = eCharakterCeny.Veľkoobchodná Or oGlobal.CharakterCeny7 = eCharakterCeny.Kombinovaná Then
               If MenimCenuX = False Then
                  MenimCenuX = True
                  _cenaSaMenila = True
                  Katalog.OdlozCeny(CenaBezDph7, CenaDph7, oldValue, True, CenaBezDph7S, CenaDph7S, ZHromadnejFunkcie, PlatnostCeny7, NovyZaznam)
                  PrepoctyOasis.VypocitajCenyZdola(CenaBezDph7, CenaDph7, DajDphSadzba, oGlobal.CharakterCeny7, oGlobal.ZaokruhleniePredajnychCien, False)
                  tKatalog.DajPrirazku(Me, "7", True, oGlobal, Prirazka7, eZaokruhlenie.Na_dve_desatinne_miesta)
                  If oAplikaciaData.SpolocneAppData.Pelvino Then Katalog.PrepocitajCenovuHladinuKurzom(7, 2, String.Empty, Nothing, Me)
                  MenimCenuX = False
               End If
            End If
            EndEdit()
         End If
         ' Level 7 gross price: retail or combined character, the (7,2) level call, and EndEdit
         ' outside the guard.
         If propertyName = "CenaDph7Neviazana" Then
            If oGlobal.CharakterCeny7 = eCharakterCeny.Maloobchodná Or oGlobal.CharakterCeny7 = eCharakterCeny.Kombinovaná Then
               If MenimCenuX = False Then
                  MenimCenuX = True
                  _cenaSaMenila = True
                  Katalog.OdlozCeny(CenaBezDph7, CenaDph7, oldValue, False, CenaBezDph7S, CenaDph7S, ZHromadnejFunkcie, PlatnostCeny7, NovyZaznam)
                  PrepoctyOasis.VypocitajCenyZhora(CenaBezDph7, CenaDph7, DajDphSadzba, oGlobal.CharakterCeny7, oGlobal.ZaokruhleniePredajnychCien, False)
                  tKatalog.DajPrirazku(Me, "7", True, oGlobal, Prirazka7, eZaokruhlenie.Na_dve_desatinne_miesta)
                  If oAplikaciaData.SpolocneAppData.Pelvino Then Katalog.PrepocitajCenovuHladinuKurzom(7, 2, String.Empty, Nothing, Me)
                  MenimCenuX = False
               End If
            End If
            EndEdit()
         End If
         ' Level 7 markup follows the same import rule as the other levels.
         If propertyName = "Prirazka7Neviazana" Then
            If Not NemenitCenyPodlaImportPrirazky Then
               tKatalog.PrepocitajPrirazku(Me, "7", True, oGlobal, eZaokruhlenie.Na_dve_desatinne_miesta)
               EndEdit()
            End If
         End If

         ' Level 8 returns to the pattern of levels 1 to 3: EndEdit inside the guard, and the
         ' (8,3) level recalculation under the SpolocneAppData flag.
         If propertyName = "CenaBezDph8Neviazana" Then
            If oGlobal.CharakterCeny8 = eCharakterCeny.Veľkoobchodná Or oGlobal.CharakterCeny8 = eCharakterCeny.Kombinovaná Then
               If MenimCenuX = False Then
                  MenimCenuX = True
                  _cenaSaMenila = True
                  Katalog.OdlozCeny(CenaBezDph8, CenaDph8, oldValue, True, CenaBezDph8S, CenaDph8S, ZHromadnejFunkcie, PlatnostCeny8, NovyZaznam)
                  PrepoctyOasis.VypocitajCenyZdola(CenaBezDph8, CenaDph8, DajDphSadzba, oGlobal.CharakterCeny8, oGlobal.ZaokruhleniePredajnychCien, False)
                  tKatalog.DajPrirazku(Me, "8", True, oGlobal, Prirazka8, eZaokruhlenie.Na_dve_desatinne_miesta)
                  If oAplikaciaData.SpolocneAppData.Pelvino Then Katalog.PrepocitajCenovuHladinuKurzom(8, 3, String.Empty, Nothing, Me)
                  MenimCenuX = False
                  EndEdit()
               End If
            End If
         End If
         ' Level 8 gross price: the gross-side counterpart of the branch above.
         If propertyName = "CenaDph8Neviazana" Then
            If oGlobal.CharakterCeny8 = eCharakterCeny.Maloobchodná Or oGlobal.CharakterCeny8 = eCharakterCeny.Kombinovaná Then
               If MenimCenuX = False Then
                  MenimCenuX = True
                  _cenaSaMenila = True
                  Katalog.OdlozCeny(CenaBezDph8, CenaDph8, oldValue, False, CenaBezDph8S, CenaDph8S, ZHromadnejFunkcie, PlatnostCeny8, NovyZaznam)
                  PrepoctyOasis.VypocitajCenyZhora(CenaBezDph8, CenaDph8, DajDphSadzba, oGlobal.CharakterCeny8, oGlobal.ZaokruhleniePredajnychCien, False)
                  tKatalog.DajPrirazku(Me, "8", True, oGlobal, Prirazka8, eZaokruhlenie.Na_dve_desatinne_miesta)
                  If oAplikaciaData.SpolocneAppData.Pelvino Then Katalog.PrepocitajCenovuHladinuKurzom(8, 3, String.Empty, Nothing, Me)
                  MenimCenuX = False
                  EndEdit()
               End If
            End If
         End If
         ' Level 8 markup recomputes the level 8 prices from Prirazka8.
         If propertyName = "Prirazka8Neviazana" Then
            If Not NemenitCenyPodlaImportPrirazky Then
               tKatalog.PrepocitajPrirazku(Me, "8", True, oGlobal, eZaokruhlenie.Na_dve_desatinne_miesta)
               EndEdit()
            End If
         End If

         ' A new VAT rate changes the gross side of every pair. PrepocetPredajnychCien rebuilds
         ' the selling prices against the unit of work, and this branch sets no guard of its own.
         If propertyName = "DphSadzba" Then
            PrepoctyOasis.PrepocetPredajnychCien(Me, Uow)
            EndEdit()
         End If

         ' Changing the catalogue only ends the edit; no price is recalculated.
         If propertyName = "Katalog" Then
            EndEdit()
         End If
         ' Either stock field change marks the parent catalogue through ZmenenyStav and
         ' SetModified. This happens only when IsBaseActive is set in the global settings.
         If propertyName = "Stav12" Or propertyName = "VydajDenny" Then
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Nastavenia.Global.IsBaseActive Then
               Katalog.ZmenenyStav = True
               Katalog.SetModified()
            End If
         End If
         ' The base handler runs after every derived price, markup and partner card has been
         ' updated, so whatever it does sees the final values.
         MyBase.OnChanged(propertyName, oldValue, newValue)
      End If
   End Sub
#End Region

End Class
