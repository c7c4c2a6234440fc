' Keeps a catalog item and its per-warehouse cards (SkladoveKarty) in step, and recalculates price
' levels 1 to 8 either by exchange rate or by markup over a base price. Price fields are reached
' through built member names such as CenaBezDph3Neviazana, read and written with XPO's
' GetMemberValue and SetMemberValue, so every built name must match a persistent property.
' OznacKartu_cast1 fills the shared list PoUlozeniKataloguOznacitXTietoMojeKarty and
' OznacKartu_cast2 consumes and clears it, so they must run in that order. OnSaving copies
' identifying fields to the cards, runs the save-time recalculations and cleans text fields before
' calling the base save. The description helpers build RTF and HTML and repair UTF-16 surrogate
' pairs that are split across text runs.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraRichEdit
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data

Partial Public Class tKatalog
    Inherits XpoSelneRixStav


    ''' <summary>
    ''' Collects the Oids of cards whose warehouse HS Cislo starts with "20", but only when AZ is
    ''' set and the setting read below is a true Boolean. The list is created only when a card
    ''' matches, so it stays Nothing otherwise, and OznacKartu_cast2 then does nothing.
    ''' </summary>
    Private Sub OznacKartu_cast1()
        If oAplikaciaData.SpolocneAppData.AZ Then
            ' The setting is read by name as an Object; the TypeOf check on the next line makes
            ' Nothing or a non-Boolean value count as off instead of failing the cast.
            Dim EvidovatPrecenenieNaMoSkladoch As Object = AplikaciaDataSelneRix.Nastavenia.GlobalOasis.GetMemberValue("EvidovatPrecenenenieNaMoSkladoch")
            If TypeOf EvidovatPrecenenieNaMoSkladoch Is Boolean AndAlso CType(EvidovatPrecenenieNaMoSkladoch, Boolean) Then
                For Each lKarta As tKarta In SkladoveKarty
                    ' Cards whose warehouse has no HS are skipped.
                    If lKarta.Sklad.HS IsNot Nothing AndAlso lKarta.Sklad.HS.Cislo.StartsWith("20") Then
                        If PoUlozeniKataloguOznacitXTietoMojeKarty Is Nothing Then
                            PoUlozeniKataloguOznacitXTietoMojeKarty = New List(Of Guid)
                        End If
                        PoUlozeniKataloguOznacitXTietoMojeKarty.Add(lKarta.Oid)
                    End If
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Acts only when cast1 left a non-empty list: with a Nothing list, ?.Count gives Nothing, and
    ''' If treats that as False. Both final lines reset the list on every call, so the next save
    ''' starts with no pending marks.
    ''' </summary>
    Private Sub OznacKartu_cast2()
        If PoUlozeniKataloguOznacitXTietoMojeKarty?.Count > 0 Then
            For Each lKarta As tKarta In SkladoveKarty
                ' Each card is written with its application logic off, as the marking loop in
                ' OnSaving also does.
                lKarta.AplikacnaLogikaVypnuta = True
                lKarta.OznacX = "X"
            Next
            ' The marks are committed here through the unit of work, apart from the catalog's own
            ' save.
            Uow.CommitChanges()
        End If
        PoUlozeniKataloguOznacitXTietoMojeKarty?.Clear()
        PoUlozeniKataloguOznacitXTietoMojeKarty = Nothing
    End Sub
    ''' <param name="zmenitHladinu">ÄŤĂ­slo cenovej hladiny, ktorĂˇ mĂˇ byĹĄ prepoÄŤĂ­tanĂˇ</param>
    ''' <param name="zmenitPodlaHladiny">ÄŤĂ­slo cenovej hladiny, podÄľa ktorĂ©ho bude ÄŤĂ­selne odvodenĂˇ cena v hladine, ktorĂˇ sa ma prepoÄŤĂ­taĹĄ</param>
    Public Sub PrepocitajCenovuHladinuKurzom(zmenitHladinu As Integer, zmenitPodlaHladiny As Integer, kodMeny As String, Optional ByRef log As IO.StringWriter = Nothing, Optional ByRef karta As tKarta = Nothing)
        ' Levels outside 1 to 8 are ignored with no log entry. zmenitPodlaHladiny is not
        ' range-checked, so it must name an existing level or the member lookups below fail.
        If zmenitHladinu > 8 OrElse zmenitHladinu < 1 Then
            Exit Sub
        End If
        ' The Select sets nothing for other characters, such as Nepoužívať, so those levels keep
        ' False and convert the gross price.
        Dim printSNeviazanou As Boolean
        Dim lGlobalOasisNastavenia As tNastaveniaOasisGlobal = (CType(Uow.AplikaciaData, AplikaciaDataSelnerix)).Nastavenia.GlobalOasis
        ' With Pelvino the fixed KurzCZ setting is used; otherwise the current ECB rate for
        ' kodMeny is used.
        Dim KurzEUR As Decimal = If(oAplikaciaData.SpolocneAppData.Pelvino, lGlobalOasisNastavenia.KurzCZ, tMena.DajAktualnyKurzECB(kodMeny, Uow, log))
        ' The character is read per level by name, e.g. level 3 reads CharakterCeny3.
        Dim charakter As eCharakterCeny = CType(lGlobalOasisNastavenia.GetMemberValue($"CharakterCeny{zmenitHladinu}"), eCharakterCeny)
        Select Case charakter
            Case eCharakterCeny.Maloobchodná, eCharakterCeny.Kombinovaná
                printSNeviazanou = False
            Case eCharakterCeny.Veľkoobchodná
                printSNeviazanou = True
        End Select
        ' Example: wholesale level 2 from level 1 at rate 25.3 on the catalog itself sets
        ' CenaBezDph2 = CenaBezDph1 × 25.3, so 10 becomes 253. A zero rate changes no price and
        ' only logs.
        If KurzEUR <> 0 Then
            ' The card's unbound (Neviazana) fields are used only when a card is passed and its
            ' warehouse is Neviazany. Otherwise the catalog's own fields change, even when a card
            ' was given.
            If karta IsNot Nothing AndAlso karta.Sklad.Neviazany Then
                ' Pelvino converts both the net and gross prices. Otherwise only one is
                ' converted: net for wholesale, gross for retail or combined.
                If oAplikaciaData.SpolocneAppData.Pelvino Then
                    karta.SetMemberValue($"CenaBezDph{zmenitHladinu}Neviazana", CDec(karta.GetMemberValue($"CenaBezDph{zmenitPodlaHladiny}Neviazana")) * KurzEUR)
                    karta.SetMemberValue($"CenaDph{zmenitHladinu}Neviazana", CDec(karta.GetMemberValue($"CenaDph{zmenitPodlaHladiny}Neviazana")) * KurzEUR)
                Else
                    If printSNeviazanou Then
                        karta.SetMemberValue($"CenaBezDph{zmenitHladinu}Neviazana", CDec(karta.GetMemberValue($"CenaBezDph{zmenitPodlaHladiny}Neviazana")) * KurzEUR)
                    Else
                        karta.SetMemberValue($"CenaDph{zmenitHladinu}Neviazana", CDec(karta.GetMemberValue($"CenaDph{zmenitPodlaHladiny}Neviazana")) * KurzEUR)
                    End If
                End If
            Else
                If oAplikaciaData.SpolocneAppData.Pelvino Then
                    SetMemberValue($"CenaBezDph{zmenitHladinu}", CDec(GetMemberValue($"CenaBezDph{zmenitPodlaHladiny}")) * KurzEUR)
                    SetMemberValue($"CenaDph{zmenitHladinu}", CDec(GetMemberValue($"CenaDph{zmenitPodlaHladiny}")) * KurzEUR)
                Else
                    If printSNeviazanou Then
                        SetMemberValue($"CenaBezDph{zmenitHladinu}", CDec(GetMemberValue($"CenaBezDph{zmenitPodlaHladiny}")) * KurzEUR)
                    Else
                        SetMemberValue($"CenaDph{zmenitHladinu}", CDec(GetMemberValue($"CenaDph{zmenitPodlaHladiny}")) * KurzEUR)
                    End If
                End If
            End If
        Else
            Dim lSprava As String = "Ceny neboli precenené. Kurz nie je dostupný"
            ' The message is written only if the log does not already contain it, so a batch over
            ' many items logs it once; each check rebuilds the whole log text.
            If log IsNot Nothing AndAlso Not log.ToString.Contains(lSprava) Then
                log.WriteLine($"{Now} | {lSprava}")
            End If
        End If
    End Sub


    ''' <param name="lKarta">Hodnota sa poÄŤĂ­ta nad objektom dÄľa uvedenĂ©ho objektu</param>
    ''' <param name="p1">ÄŤĂ­slo hladiny</param>
    ''' <param name="lNeviazany">PrepoÄŤĂ­tava sa na neviazanej cene</param>
    ''' <param name="NastaveniaOasis">NastavenĂ­a oasisu pre danĂş funkciu</param>
    ''' <param name="PercentoPriraz">VrĂˇtenĂˇ hodnota</param>
    ''' <param name="LenPrirazka">Ak true, tak sa poÄŤĂ­ta prĂ­razka ak false tak sa poÄŤĂ­ta cena</param>
    Public Shared Sub PrepocitajPrirazku(lKarta As XPObjectObneDor, p1 As String, lNeviazany As Boolean, ByVal NastaveniaOasis As tNastaveniaOasisGlobal, ByRef PercentoPriraz As Decimal, LenPrirazka As Boolean, lZaokruhlenie As eZaokruhlenie)
        ' Works in two modes. With LenPrirazka True it computes the markup percent of the level
        ' price over a base price into PercentoPriraz; with False it builds the level price from
        ' the base price and the stored Prirazka{n} and writes it back. p1 must be the text "1" to
        ' "8"; "01", "9" or Nothing return at once and leave both outputs unchanged.
        Dim zoznamHodnot = New String() {"1", "2", "3", "4", "5", "6", "7", "8"}
        If Not zoznamHodnot.Contains(p1) Then
            Exit Sub
        End If
        ' Two settings objects are used: the global settings from the item's unit of work give the
        ' currency MenaCeny{n} and the rate-conversion flag, while the passed NastaveniaOasis
        ' gives the character and the base choice PrirazkaCeny{n}.
        Dim NastaveniaGlobalOasis As tNastaveniaOasisGlobal = (CType(lKarta.Uow.AplikaciaData, AplikaciaDataSelnerix)).Nastavenia.GlobalOasis

        Dim Mena As tMena = CType(NastaveniaGlobalOasis.GetMemberValue($"MenaCeny{p1}"), tMena)
        Dim Charakter As eCharakterCeny = CType(NastaveniaOasis.GetMemberValue($"CharakterCeny{p1}"), eCharakterCeny)
        Dim obsah As Decimal = 0
        Dim Sufix As String = String.Empty
        ' The suffix switches every price and markup name to its unbound variant, except
        ' CenaPriem12, which has none.
        If lNeviazany Then
            Sufix = "Neviazana"
        End If
        Dim PreciMa As eCenoveHladiny = CType(NastaveniaOasis.GetMemberValue($"PrirazkaCeny{p1}"), eCenoveHladiny)
        Dim Nazov As String = String.Empty
        ' Net names are used for wholesale, combined, or a warehouse-average base; otherwise gross
        ' names. Example: retail level 4 based on level 1 with lNeviazany False uses CenaDph4
        ' against CenaDph1.
        If (Charakter = eCharakterCeny.Veľkoobchodná Or Charakter = eCharakterCeny.Kombinovaná Or PreciMa = eCenoveHladiny.Skladová) Then
            ' cena
            Nazov = $"CenaBezDph{p1}{Sufix}"
        Else
            ' cena
            Nazov = $"CenaDph{p1}{Sufix}"
        End If

        obsah = CDec(lKarta.GetMemberValue(Nazov))
        ' The stored markup is read in both modes but is used only when a price is built.
        Dim Prirazka As Decimal = CDec(lKarta.GetMemberValue("Prirazka" & p1 & Sufix))
        Dim ObsahVzor As String = String.Empty
        If (Charakter = eCharakterCeny.Veľkoobchodná Or Charakter = eCharakterCeny.Kombinovaná Or PreciMa = eCenoveHladiny.Skladová) Then
            If PreciMa = eCenoveHladiny.Žiadna_cena Then
                ObsahVzor = String.Empty
            ElseIf PreciMa = eCenoveHladiny.Nákupná_cena Then
                ObsahVzor = "CenaNakupBezDph" & Sufix
            ElseIf PreciMa = eCenoveHladiny.Nákupná_cena_s_ON Then
                ObsahVzor = "CenaNakupBezDphOn" & Sufix
            ElseIf PreciMa = eCenoveHladiny.Skladová Then
                ObsahVzor = "CenaPriem12"
            Else
                ' The enum's integer value becomes the level number in the name, e.g. a value of 2
                ' reads CenaBezDph2 plus the suffix.
                ObsahVzor = $"CenaBezDph{CInt(PreciMa).ToString}{Sufix}"
            End If
        Else
            If PreciMa = eCenoveHladiny.Žiadna_cena Then
                ObsahVzor = String.Empty
            ElseIf PreciMa = eCenoveHladiny.Nákupná_cena Then
                ObsahVzor = "CenaNakupSDph" & Sufix
            ElseIf PreciMa = eCenoveHladiny.Nákupná_cena_s_ON Then
                ObsahVzor = "CenaNakupSDphOn" & Sufix
            ElseIf PreciMa = eCenoveHladiny.Skladová Then
                ObsahVzor = "CenaPriem12"
            Else
                ObsahVzor = $"CenaDph{CInt(PreciMa).ToString}{Sufix}"
            End If
        End If
        Dim NakupnaCena As Decimal = 0
        If ObsahVzor <> String.Empty Then
            ' The warehouse average lives on the catalog, so for a card it is read from its
            ' Katalog. It is then scaled by GetPocetMJ when that is not 1, e.g. 4.50 × 6 = 27.00.
            ' Any object that is not a tKatalog is cast to tKarta.
            If PreciMa = eCenoveHladiny.Skladová Then
                If TypeOf lKarta Is tKatalog Then
                    NakupnaCena = CDec(lKarta.GetMemberValue(ObsahVzor))
                    If CType(lKarta, tKatalog).GetPocetMJ <> 1 Then
                        NakupnaCena *= CType(lKarta, tKatalog).GetPocetMJ
                    End If
                Else
                    NakupnaCena = CDec(CType(lKarta, tKarta).Katalog.GetMemberValue(ObsahVzor))
                    If CType(lKarta, tKarta).Katalog.GetPocetMJ <> 1 Then
                        NakupnaCena *= CType(lKarta, tKarta).Katalog.GetPocetMJ
                    End If
                End If
            Else
                NakupnaCena = CDec(lKarta.GetMemberValue(ObsahVzor))
            End If
            If LenPrirazka Then
                ' A zero base gives 0 percent instead of a division by zero.
                If NakupnaCena = 0 OrElse (NakupnaCena / 100) = 0 Then
                    PercentoPriraz = 0
                ElseIf NastaveniaGlobalOasis.PrepocetPredajCenyPodlaKurzu AndAlso Mena IsNot Nothing Then
                    Dim jednotkovaCena As Decimal = tMena.DajAktualnyKurzECB(Mena.KodMeny, CType(lKarta.Uow, UnitOfWorkSelneRix), Nothing)
                    If jednotkovaCena <> 0 Then
                        PercentoPriraz = (((obsah / jednotkovaCena) / (NakupnaCena / 100)) - 100)
                    End If
                Else
                    ' Example: price 12.50 over base 10 gives 12.50 / 0.10 − 100 = 25 percent.
                    PercentoPriraz = (obsah / (NakupnaCena / 100)) - 100
                End If
            Else
                If NakupnaCena <> 0 Then
                    ' Example: base 10 with markup 25 gives 10 + 0.10 × 25 = 12.50. A zero base
                    ' skips this block, so the stored price stays.
                    obsah = NakupnaCena + ((NakupnaCena / 100) * Prirazka)
                    ' A Nepoužívať level is reset to 0, yet the Prineren constant below is still
                    ' added to it.
                    If Charakter = eCharakterCeny.Nepoužívať Then
                        obsah = 0
                    End If
                    If lKarta.Uow.AplikaciaData.SpolocneAppData.Prineren Then
                        Dim konstantaPrineren As Decimal
                        ' A DBNull constant counts as 0.
                        If IsDBNull(lKarta.GetMemberValue("Konstanta" & p1)) Then
                            konstantaPrineren = 0
                        Else
                            konstantaPrineren = CType(lKarta.GetMemberValue("Konstanta" & p1), Decimal)
                        End If
                        obsah += konstantaPrineren
                    End If
                    Dim lTest As Boolean = True
                    ' When the range check's first item is False, nothing is written and the old
                    ' price stays.
                    Dim vonku = CType(lKarta, XpoSelneRixStav).JeCenaVPovolenomRozsahu(Nazov, obsah)
                    If Not vonku.Item1 Then
                        lTest = False
                    End If
                    If lTest Then
                        Dim Vysledok As Decimal
                        ' Automaticky keeps full precision; any other mode rounds through
                        ' Matematicke.Round2.
                        If lZaokruhlenie = eZaokruhlenie.Automaticky Then
                            Vysledok = obsah
                        Else
                            Vysledok = Matematicke.Round2(obsah, lZaokruhlenie)
                        End If
                        lKarta.SetMemberValue(Nazov, Vysledok)
                        ' For a retail level on a warehouse-average base, Nazov is the net field,
                        ' so the gross field is also set: the net result plus DajDphZoZakladu of
                        ' it at the VAT rate's Percento. A card uses its catalog's rate; with no
                        ' rate the gross field stays.
                        If Charakter = eCharakterCeny.Maloobchodná AndAlso PreciMa = eCenoveHladiny.Skladová Then
                            Dim lSadzbaDph As tDphSadzba = Nothing
                            If TypeOf lKarta Is tKatalog Then
                                lSadzbaDph = CType(lKarta, tKatalog).DphSadzba
                            ElseIf TypeOf lKarta Is tKarta Then
                                lSadzbaDph = CType(lKarta, tKarta).Katalog?.DphSadzba
                            End If

                            If lSadzbaDph IsNot Nothing Then
                                Dim cenaSDph As Decimal = Vysledok + DatoveFunkcieSelnerix.DajDphZoZakladu(Vysledok, lSadzbaDph.Percento, lZaokruhlenie)
                                lKarta.SetMemberValue($"CenaDph{p1}{Sufix}", cenaSDph)
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Price mode only; the percent output is filled into a local and dropped.
    ''' </summary>
    Public Shared Sub PrepocitajPrirazku(lKarta As XPObjectObneDor, p1 As String, lNeviazany As Boolean, NastaveniaOasis As tNastaveniaOasisGlobal, Optional lZaokruhlenie As eZaokruhlenie = eZaokruhlenie.Automaticky)
        Dim percento As Decimal = 0
        PrepocitajPrirazku(lKarta, p1, lNeviazany, NastaveniaOasis, percento, False, lZaokruhlenie)
    End Sub
    ''' <param name="p1">ÄŤĂ­slo hladiny od 1-8</param>
    ''' <param name="lNeviazany">Ak je true tak sa zisĹĄuje na neviazanej ceny</param>
    Public Shared Sub DajPrirazku(lKarta As XPObjectObneDor, p1 As String, lNeviazany As Boolean, ByVal NastaveniaOasis As tNastaveniaOasisGlobal, ByRef lPrirazka As Decimal, Optional lZaokruhlenie As eZaokruhlenie = eZaokruhlenie.Automaticky)
        ' Markup mode writes no price field; it only fills the local percent.
        Dim percento As Decimal = 0
        PrepocitajPrirazku(lKarta, p1, lNeviazany, NastaveniaOasis, percento, True, lZaokruhlenie)
        ' The percentage is always computed, but it is copied out only when AktualizovatPrirazku
        ' is on and Prineren is off. Otherwise lPrirazka keeps its value.
        If NastaveniaOasis.AktualizovatPrirazku AndAlso (lKarta?.Uow.AplikaciaData.SpolocneAppData.Prineren = False) Then
            lPrirazka = percento
        End If
    End Sub

    ''' <summary>
    ''' Vráti aktuálny priemerný nákupný cenu katalógovej názávy.
    ''' </summary>
    ''' <param name="obdobie">Obdodbie od 1 - 12</param>
    Public Function DajPriemernuCenu(obdobie As Integer) As Decimal
        Dim lPath As String
        ' The period is padded to two digits: 3 reads CenaPriem03 and 12 reads CenaPriem12. Values
        ' outside 1 to 12 give names such as CenaPriem00, or the last two digits of larger
        ' numbers.
        lPath = "CenaPriem" & Right("0" & obdobie.ToString(), 2)
        Return CDec(GetMemberValue(lPath))
    End Function


    ''' <summary>
    ''' Runs the sales-price recalculation for each card in this unit of work and returns True in
    ''' every case.
    ''' </summary>
    Private Function PrepocetPredajnychCienNaVsetkychSkladoch() As Boolean
        For Each lKarta As tKarta In SkladoveKarty
            Call PrepoctyOasis.PrepocetPredajnychCien(lKarta, Uow)
        Next
        Return True
    End Function

    Private Sub VyhodPrevysujucichDodavatelov()
        ' With no main supplier, every supplier link is deleted. Otherwise the collection is
        ' filtered to entries whose Oid differs from the main supplier's Oid, and those are
        ' deleted.
        If HlavnyDodavatel Is Nothing Then
            ' ak som vymazal hlavnĂ©ho dodĂˇvateÄľa z katalĂłgu tak vymaĹľ vĹˇetky vzĹĄahy s dodĂˇvateÄľmi
            If Dodavatelia.Count > 0 Then
                Uow.Delete(Dodavatelia)
            End If
        Else
            Dim colDodavatelia As XPCollectionSun = Dodavatelia
            colDodavatelia.Filter = CriteriaOperator.Parse($"{NameOf(XPObjectBase.Oid)} <> ?", HlavnyDodavatel.Oid)
            If colDodavatelia.Count > 0 Then
                Uow.Delete(colDodavatelia)
            End If
        End If
    End Sub
#Region "DAJ UPRAVENY OBSAH POLA NBZ_POLE03 ( Nazov ) A RTF POLE"
    ''' <summary>
    ''' Only with Belrelin: the catalog name is put in front unless the text already starts with it.
    ''' Example: name "Pump" and "X200" give ("Pump X200", True), while "Pump X200" gives it back
    ''' unchanged with False.
    ''' </summary>
    Public Function DajUpravenyNazovNBZ_Pole03(NBZ_Pole03 As String) As (Zmena As Boolean, NovyNazov As String)
        Dim lNovyNBZ_Pole03 As String = NBZ_Pole03
        Dim lVraciNovyNazov As Boolean = False
        If (AplikaciaDataSelneRix.SpolocneAppDataSelneRix.Belrelin) Then
            If Not lNovyNBZ_Pole03.StartsWith(Nazov) Then
                lNovyNBZ_Pole03 = $"{Nazov} {NBZ_Pole03}"
                lVraciNovyNazov = True
            End If
        End If
        Return (lVraciNovyNazov, lNovyNBZ_Pole03)
    End Function
    Public Function DajUpravenyPopis(Popis As String, HtmlPopis As String) As (RTFPopis As String, HtmlPopis As String)
        Dim PopisRTF As (String, String) = (Popis, HtmlPopis)
        ' Without Belrelin, both texts are returned unchanged.
        If (AplikaciaDataSelneRix.SpolocneAppDataSelneRix.Belrelin) Then
            ' The RTF has the name in bold, then an empty paragraph, then Popis inserted as is, so
            ' braces and backslashes in Popis act as RTF control text. The incoming HtmlPopis is
            ' then replaced by HTML made from this RTF.
            PopisRTF.Item1 = "{\rtf1\deff0{\fonttbl{\f0\fcharset1250 Calibri;}}
{\colortbl ;\red0\green0\blue0;}
\viewkind4\uc1\pard\cf1\b\fs22 " & Nazov & "\par
\cf0\b0\fs22 \par
" & Popis & "
}"
            PopisRTF.Item2 = ConvertRtfToHtml(PopisRTF.Item1)
        End If
        Return PopisRTF
    End Function
    ''' <summary>
    ''' Detects a leading header that uses ansicpg1252 and holds the name either as is or re-read
    ''' across code pages. A match swaps that header for the code page 1250 header that
    ''' DajUpravenyPopis builds. Text without such a header, or any exception, returns the input
    ''' unchanged.
    ''' </summary>
    Public Function KonvertujDiakritiku(RTFText As String) As String
        Try
            ' The name's code page 1250 bytes are re-read as code page 1252, matching a header
            ' where the name was stored under the other code page. If GetEncoding cannot supply
            ' these code pages it throws, and the Catch returns the text unchanged.
            Dim lNazov As String = System.Text.Encoding.GetEncoding(1252).GetString(System.Text.Encoding.GetEncoding(1250).GetBytes(Me.Nazov))
            ' tci maps a name to the expected ansicpg1252 header text; both forms of the name are
            ' tried below.
            Dim tci As CacheIndexed(Of String, String) =
                Function(pNazov As String)
                    Return "{\rtf1\ansi\ansicpg1252\deff0\deflang1033
{\fonttbl{\f0\fnil\fcharset0 Calibri;}}
{\colortbl ;\red0\green0\blue0;}
\viewkind4\uc1\pard\cf1\b\fs22 " & pNazov & "\par
\cf0\b0\fs22 \par
"
                End Function
            Dim lutf8 As String
            If RTFText.StartsWith(tci(Me.Nazov)) Then
                lutf8 = tci(Me.Nazov)
            ElseIf RTFText.StartsWith(tci(lNazov)) Then
                lutf8 = tci(lNazov)
            Else
                Return RTFText
            End If
            ' Replace removes every occurrence of the header, not only the leading one.
            Dim lRTFPopis As String = RTFText.Replace(lutf8, String.Empty)
            Dim lRTFText As String = "{\rtf1\deff0{\fonttbl{\f0\fcharset1250 Calibri;}}
{\colortbl ;\red0\green0\blue0;}
\viewkind4\uc1\pard\cf1\b\fs22 " & Nazov & "\par
\cf0\b0\fs22 \par
" & lRTFPopis

            Dim lzostava As String = lRTFText
            Return lzostava
        Catch ex As Exception

            Return RTFText
        End Try
    End Function
    ''' <summary>
    ''' Loads the RTF into a DevExpress RichEditDocumentServer and exports only the body, with
    ''' inline CSS and embedded images. Before export, split surrogate pairs are joined in the main
    ''' text and in each footnote and endnote; the regex after export then drops any surrogate still
    ''' unpaired.
    ''' </summary>
    Public Function ConvertRtfToHtml(rtfText As String) As String
        Using richEditDocumentServer = New RichEditDocumentServer()
            richEditDocumentServer.Options.Export.Html.ExportRootTag = DevExpress.XtraRichEdit.Export.Html.ExportRootTag.Body
            richEditDocumentServer.Options.Export.Html.EmbedImages = True
            richEditDocumentServer.Options.Export.Html.CssPropertiesExportType = DevExpress.XtraRichEdit.Export.Html.CssPropertiesExportType.Inline
            richEditDocumentServer.Options.Export.Html.EmbedImages = True
            richEditDocumentServer.RtfText = rtfText
            ' The check uses the plain Text, so a document without text returns an empty string.
            If richEditDocumentServer.Text.IsEmpty Then
                Return String.Empty
            End If
            Dim localDocument As DevExpress.XtraRichEdit.API.Native.Document
            localDocument = richEditDocumentServer.Document
            SpojRozdeleneParyUtf16(localDocument)
            For Each note In localDocument.Footnotes.Concat(localDocument.Endnotes)
                ' BeginUpdate is paired with EndUpdate in Finally, so each note is closed even if
                ' the repair throws.
                Dim noteDoc As DevExpress.XtraRichEdit.API.Native.SubDocument = note.BeginUpdate()
                Try
                    SpojRozdeleneParyUtf16(noteDoc)
                Finally
                    note.EndUpdate(noteDoc)
                End Try
            Next

            Return System.Text.RegularExpressions.Regex.Replace(
        richEditDocumentServer.HtmlText,
        "[\uD800-\uDBFF](?![\uDC00-\uDFFF])|(?<![\uD800-\uDBFF])[\uDC00-\uDFFF]",
        String.Empty)
        End Using
    End Function


    ''' <summary>
    ''' Walks text runs in order. When a run starts exactly where the previous one ended, and that
    ''' run's last character with this run's first forms a surrogate pair, the high surrogate's
    ''' position (Position − 1) is recorded. Each recorded two-character range is then replaced with
    ''' its own text so the pair sits in one run, and text boxes in shapes are handled recursively.
    ''' </summary>
    Private Shared Sub SpojRozdeleneParyUtf16(dokument As DevExpress.XtraRichEdit.API.Native.SubDocument)

        Dim pozicieZablokovanePary As New List(Of Integer)
        ' Starting at -1 means the first run can never match.
        Dim koniecPoslednejTextovejBunky As Integer = -1
        Dim posledneZnakPoslednejTextovejBunky As Char = ControlChars.NullChar


        ' 1.) Sparovanie znaku najdenĂ­m vĹˇetkĂ˝ch surogatov a uloĹľenie ich pozĂ­cie
        Using iterator = New DevExpress.XtraRichEdit.API.Native.DocumentIterator(dokument, False)

            While iterator.MoveNext()
                Dim cell As DevExpress.XtraRichEdit.API.Native.DocumentText = TryCast(iterator.Current, DevExpress.XtraRichEdit.API.Native.DocumentText)
                If cell Is Nothing OrElse cell.Length = 0 Then
                    Continue While
                End If

                Dim currentText = cell.Text

                If cell.Position = koniecPoslednejTextovejBunky AndAlso Char.IsSurrogatePair(posledneZnakPoslednejTextovejBunky, currentText(0)) Then

                    pozicieZablokovanePary.Add(cell.Position - 1)
                End If
                koniecPoslednejTextovejBunky = cell.Position + cell.Length
                posledneZnakPoslednejTextovejBunky = currentText(currentText.Length - 1)
            End While
        End Using

        ' 2.) PreskupeĹ„ cez zablokovanĂ© para a nahradenie via Native API
        For Each lokaliaParyPozicilozie In pozicieZablokovanePary
            ' The replacement text has the same length, so positions recorded later in the list
            ' stay valid.
            Dim lokaliaParyNaPreorecenie As DevExpress.XtraRichEdit.API.Native.DocumentRange = dokument.CreateRange(lokaliaParyPozicilozie, 2)
            dokument.Replace(lokaliaParyNaPreorecenie, dokument.GetText(lokaliaParyNaPreorecenie))
        Next

        ' 3.) aj do shapes
        For Each lTextShapes In dokument.Shapes
            Dim lTextBox As DevExpress.XtraRichEdit.API.Native.TextBox = lTextShapes.TextBox
            If lTextBox IsNot Nothing Then
                SpojRozdeleneParyUtf16(lTextBox.Document)
            End If
        Next
    End Sub
#End Region
    ''' <summary>
    ''' Card identity fields are copied on every save, before either branch. With application logic
    ''' off, only UniqueCisloVariantKod is set on MSSQL before the base save; otherwise the full
    ''' recalculation path runs.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        ' Nothing becomes "", so the IsEmpty check below and storage see an empty string.
        If VariantKod Is Nothing Then
            VariantKod = ""
        End If
        For Each lKarta As tKarta In SkladoveKarty
            lKarta.Cislo = Cislo
            lKarta.Nazov = Nazov
            lKarta.KatalogoveCislo = KatalogoveCislo
            lKarta.EAN = EAN
        Next
        ' polozka je nacitana s vypnutou aplikacnou logikou, ulozi sa rovnako len s doplnenim UniqueCisloVariantKod 
        If AplikacnaLogikaVypnuta Then
            ' pre SQL
            If (AplikaciaDataSelneRix.SQLEngine = ObneDor.Fw.Data.eSQLEngineType.Mssql) Then
                ' On MSSQL, an item with both Cislo and VariantKod empty gets a new GUID, so no
                ' two such items share a value; every other item gets "".
                If Me.Cislo.IsEmpty And VariantKod.IsEmpty Then
                    Me.UniqueCisloVariantKod = Guid.NewGuid.ToString
                Else
                    Me.UniqueCisloVariantKod = ""
                End If
            End If

            MyBase.OnSaving()
        Else
            ' Recalculation is skipped for deleted items and while BeziPrepocet is set; supplier
            ' cleanup runs only for new records that are not clones.
            If Not Me.IsDeleted And Not Me.BeziPrepocet Then
                VariantZapisuj()
                ZavedKartuDoSkladov()
                Me.ZapisujCeny(False)
                If Me.NovyZaznam And Not Me.Klon Then
                    VyhodPrevysujucichDodavatelov()
                End If
            End If

            ' Prijem and Vydaj are recomputed on every save in this branch, deleted items
            ' included.
            Prijem = AktualizujPrijem()
            Vydaj = AktualizujVydaj()
            Dim lNastaveniaApp = CType(oAplikaciaData, AplikaciaDataSelnerix).Nastavenia

            If lNastaveniaApp.GlobalOasis.OznacPreceneneKarty Then
                Dim changedProps = LogZmien.ChangedProperties.ToList
                For Each changedProp In changedProps
                    ' Like matches only bound level fields: "CenaBezDph3" matches, but
                    ' "CenaBezDph3Neviazana" and "CenaBezDph10" do not. Each matching change
                    ' re-marks linked cards, changing only cards whose OznacX is empty or Nothing.
                    If changedProp.PropertyMember.Name Like "CenaBezDph[1-8]" Or changedProp.PropertyMember.Name Like "CenaDph[1-8]" Then
                        zoznamKariet = DajViazaneKarty
                        For Each lKarta As tKarta In zoznamKariet
                            If lKarta.OznacX Is String.Empty Or lKarta.OznacX Is Nothing Then
                                lKarta.AplikacnaLogikaVypnuta = True
                                lKarta.OznacX = "X"
                            End If
                        Next
                    End If
                Next
            End If


            ZmenCenuVCenniku(lNastaveniaApp)
            ConcatEANs()
            ' Any exception while cleaning is swallowed so the save continues; fields after the
            ' failing one stay uncleaned.
            Try
                Me.Cislo = Retazce.OdstranZleZnakyPreDatabazu(Me.Cislo)
                Me.Nazov = Retazce.OdstranZleZnakyPreDatabazu(Me.Nazov)
                Me.Nazov2 = Retazce.OdstranZleZnakyPreDatabazu(Me.Nazov2)
                Me.Nazov3 = Retazce.OdstranZleZnakyPreDatabazu(Me.Nazov3)

                Me.KatalogoveCislo = Retazce.OdstranZleZnakyPreDatabazu(Me.KatalogoveCislo)
                Me.EAN = Retazce.OdstranZleZnakyPreDatabazu(Me.EAN)
            Catch ex As Exception
            End Try

            If lNastaveniaApp.GlobalOasis.CislaKarietNumericke Then
                If IsNumeric(Me.Cislo) Then
                    ' CisloNum changes only when Cislo is numeric; otherwise it keeps its earlier
                    ' value.
                    Me.CisloNum = Me.Cislo.ToDecimal()
                End If
            End If
            If AplikaciaDataSelneRix.SpolocneAppDataSelneRix.Rallevik Then
                PrecislovatPoradieRiadkuAkJeVCiselnomRadeDiera()
            End If
            ' PoznamkaHtml is rebuilt from EshopPopisRtf on every save in this branch, overwriting
            ' any earlier HTML.
            Me.PoznamkaHtml = ConvertRtfToHtml(Me.EshopPopisRtf)
            PrepocitajNakupneCenySumarnehoKatalogu()
            ' The base save runs last, after every field above has been set.
            MyBase.OnSaving()
        End If
    End Sub
End Class
End Namespace
