' Applies bulk price changes to stock cards (tKarta) and catalog entries (tKatalog) in the
' price-change form. The base nested class works out a new price for one price level from a typed
' value and a change mode: set to, add, multiply, percent, or by markup. It checks the result
' against the allowed range, rounds it and writes it back with a validity date. Cards in an
' unbound warehouse use the "Neviazana" column variants, and other cards change their catalog
' instead. A derived class walks a price list's items, finds matching rows and runs the same
' update for levels 1–8 and the purchase price, taking each item's net or gross price as the base.
' All updates read the shared fields _value, _typZmeny and _dateValue.
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.DevExpress

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormZmenaCien
    Inherits bXtraForm

#Region "Class PrehladavaniePanelGridu"

    Partial Private Class PrehladavaniePanelGridu_tKartaSkladova 'X prehladavanie panelu
        Inherits PrehladavaniePanelGridu

#Region "Definicia hodnot"
        ''' <summary>
        ''' Column-name prefixes. For levels 1–8 the level number is appended, and unbound-warehouse
        ''' columns also get the NEV suffix, for example "CenaDph3Neviazana".
        ''' </summary>
        Protected Const CENA_DPH As String = "CenaDph"
        Protected Const CENA_BEZ_DPH As String = "CenaBezDph"
        Protected Const CENA_DPH_NAKUP As String = "CenaNakupSDph"
        Protected Const CENA_BEZ_DPH_NAKUP As String = "CenaNakupBezDph"
        Protected Const CENA_DPH_NAKUP_S_ON As String = "CenaNakupSDphOn"
        Protected Const CENA_BEZ_DPH_NAKUP_S_ON As String = "CenaNakupBezDphOn"

        Protected Const NEV As String = "Neviazana"
        Protected Const PLATNOST_CENY As String = "PlatnostCeny"
#End Region

        ''' <summary>
        ''' Supplies, per level, the CHARAKTER_CENY setting that decides whether the with-VAT or the
        ''' net column is changed. It is also passed to markup recalculation in the base class.
        ''' </summary>
        Private nastaveniaOasis As tNastaveniaOasisGlobal
        ''' <summary>
        ''' Validity date written to the PlatnostCeny column of every changed level on unbound
        ''' cards.
        ''' </summary>
        Protected _dateValue As Date
        ''' <summary>
        ''' Raw user input for the change amount. It is parsed to Decimal on each use, so an
        ''' unparsable value silently skips the price change.
        ''' </summary>
        Protected _value As String
        ''' <summary>
        ''' Change mode that selects the formula in VypocitajCenu_Karta and VypocitajCenu_Katalog.
        ''' </summary>
        Protected _typZmeny As eZmenaCeny

#Region "Vynimky"
        ''' <summary>
        ''' Resolves the column that serves as the base price when PouzitInuHladinuPreZakladCeny is
        ''' on. It returns a primary name and a fallback name used only when the primary holds 0.
        ''' Any HladinaPreZakladCeny outside 1–8 and 10–12 returns two empty strings.
        ''' </summary>
        Private Function DajPropertyNamesZdrojovePolia(jeSDph As Boolean, dajNeviazane As Boolean) As (PropertyName As String, PropertyNameBackUp As String)
            Dim lPropertyName As String = String.Empty
            Dim lPropertyNameBackUp As String = String.Empty
            Dim lNevString As String = If(dajNeviazane, NEV, String.Empty)

            ' Example: level 3, jeSDph True, dajNeviazane True gives ("CenaDph3Neviazana", "").
            ' Level 12 with jeSDph False and dajNeviazane False gives ("CenaNakupBezDphOn",
            ' "CenaNakupBezDph").
            Select Case HladinaPreZakladCeny
                Case 1 To 8
                    lPropertyName = If(jeSDph, CENA_DPH, CENA_BEZ_DPH) & HladinaPreZakladCeny & lNevString
                Case 10
                    lPropertyName = If(jeSDph, CENA_DPH_NAKUP, CENA_BEZ_DPH_NAKUP) & lNevString
                Case 11
                    lPropertyName = If(jeSDph, CENA_DPH_NAKUP_S_ON, CENA_BEZ_DPH_NAKUP_S_ON) & lNevString
                ' Level 12 reads the "On" purchase price first and falls back to the plain
                ' purchase price when that is 0. Level 11 has no fallback.
                Case 12
                    lPropertyName = If(jeSDph, CENA_DPH_NAKUP_S_ON, CENA_BEZ_DPH_NAKUP_S_ON) & lNevString
                    lPropertyNameBackUp = If(jeSDph, CENA_DPH_NAKUP, CENA_BEZ_DPH_NAKUP) & lNevString
            End Select

            Return (lPropertyName, lPropertyNameBackUp)
        End Function
#End Region

        ''' <summary>
        ''' Changes one price level on a card in an unbound warehouse, writing only the Neviazana
        ''' columns. It is also reached from ZmenitCenuNaKatalogu for each unbound card of a
        ''' catalog.
        ''' </summary>
        Private Sub ZmenitCenuNaKarte(ByRef lKarta As tKarta, ByRef i As Integer)
            ' A level flagged as blocked on the card is left untouched, including its validity
            ' date.
            If CBool(lKarta.GetMemberValue($"Blokovana{i}Neviazana")) Then Exit Sub

            ' ZHromadnejFunkcie and WriteLog are raised before any SetMemberValue so the entity
            ' knows the writes come from a bulk operation. ZHromadnejFunkcie is cleared again
            ' after ZapisujCeny.
            lKarta.ZHromadnejFunkcie = True
            lKarta.WriteLog = True
            Dim fieldPreCenu As String = String.Empty
            ' A CHARAKTER_CENY setting equal to 10 for this level makes the with-VAT column the
            ' target. Any other value makes the net column the target, and the base column is
            ' chosen the same way.
            Dim lJeSDPH As Boolean = CInt(nastaveniaOasis.GetMemberValue(CHARAKTER_CENY & i.ToString)) = 10

            If lJeSDPH Then
                fieldPreCenu = CENA_DPH & i.ToString & NEV
            Else
                fieldPreCenu = CENA_BEZ_DPH & i.ToString & NEV
            End If

            Dim lResult As (PropertyName As String, PropertyNameBackUp As String) = DajPropertyNamesZdrojovePolia(lJeSDPH, True)

            VypocitajCenu_Karta(lKarta,
                                fieldPreCenu,
                                _value,
                                _typZmeny,
                                i.ToString,
                                lResult.PropertyName,
                                lResult.PropertyNameBackUp)

            ' The validity date is set even when VypocitajCenu_Karta skipped the price because of
            ' bad input or an out-of-range result.
            lKarta.SetMemberValue(PLATNOST_CENY & i.ToString & NEV, _dateValue)
            ' Persists the changed price columns on the card; the False argument is passed through
            ' unchanged.
            lKarta.ZapisujCeny(False)
            lKarta.ZHromadnejFunkcie = False

        End Sub

        ''' <summary>
        ''' Catalog counterpart of ZmenitCenuNaKarte that writes the non-Neviazana columns. With
        ''' in_VsetkySklady it also updates every card of the catalog that sits in an unbound
        ''' warehouse.
        ''' </summary>
        Private Sub ZmenitCenuNaKatalogu(ByRef lKatalog As tKatalog,
                                         ByRef i As Integer,
                                         Optional in_VsetkySklady As Boolean = False)
            If CBool(lKatalog.GetMemberValue($"Blokovana{i}")) Then Exit Sub

            lKatalog.ZHromadnejFunkcie = True
            lKatalog.WriteLog = True
            Dim fieldPreCenu As String = ""
            Dim lJeSDPH As Boolean = CInt(nastaveniaOasis.GetMemberValue(CHARAKTER_CENY & i.ToString)) = 10

            If lJeSDPH Then
                fieldPreCenu = CENA_DPH & i.ToString
            Else
                fieldPreCenu = CENA_BEZ_DPH & i.ToString
            End If

            Dim lResult As (PropertyName As String, PropertyNameBackUp As String) = DajPropertyNamesZdrojovePolia(lJeSDPH, False)
            VypocitajCenu_Katalog(lKatalog,
                                  fieldPreCenu,
                                  _value,
                                  _typZmeny,
                                  i.ToString,
                                  lResult.PropertyName,
                                  lResult.PropertyNameBackUp)

            lKatalog.SetMemberValue(PLATNOST_CENY & i.ToString, DateValue)
            lKatalog.ZapisujCeny(False)

            ' Cascades only after the catalog prices are saved. Each unbound card gets the same
            ' level change on its own Neviazana columns and keeps its own blocked flag.
            If in_VsetkySklady AndAlso lKatalog.SkladoveKarty.Count > 0 Then
                For Each lKarta As tKarta In lKatalog.SkladoveKarty
                    ' A card without a warehouse yields a null Neviazany, which the If treats as
                    ' false, so the card is skipped.
                    If lKarta.Sklad?.Neviazany Then ZmenitCenuNaKarte(lKarta, i)
                Next
            End If

            lKatalog.ZHromadnejFunkcie = False
        End Sub

        ''' <summary>
        ''' Filters rows by the selected goods groups; an empty selection accepts everything. A card
        ''' matches if its catalog's group or, failing that, its own group is selected. A catalog
        ''' matches only on its own group, and any other object is rejected.
        ''' </summary>
        Protected Function PatriDoToverSkupiny(karta As Object) As Boolean
            If TovaroveSkupiny.IsEmpty() Then Return True

            If TypeOf karta Is tKarta Then
                If CType(karta, tKarta)?.Katalog?.KartaSkupina Is Nothing OrElse Not TovaroveSkupiny.Contains(CType(karta, tKarta).Katalog.KartaSkupina.Oid.ToString) Then
                    ' If neither the catalog group matched nor the card has its own group, control
                    ' falls past the If and the function returns the default False.
                    If CType(karta, tKarta)?.KartaSkupina IsNot Nothing Then
                        If TovaroveSkupiny.Contains(CType(karta, tKarta).KartaSkupina.Oid.ToString) Then Return True Else Return False
                    End If
                Else
                    Return True
                End If
            ElseIf TypeOf karta Is tKatalog Then
                If CType(karta, tKatalog)?.KartaSkupina IsNot Nothing AndAlso TovaroveSkupiny.Contains(CType(karta, tKatalog).KartaSkupina.Oid.ToString) Then Return True Else Return False
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' Recomputes the net purchase price with the current change mode, then sets the with-VAT
        ''' purchase price as net plus VAT from DajDphZoZakladu, rounded to two decimals. It does
        ''' nothing unless the checkbox is both checked and enabled.
        ''' </summary>
        Protected Sub NastavCenuNakupnu(checkBox As bCheckEdit, lKarta As tKarta, lKatalog As tKatalog)

            If Not checkBox.Checked Or Not checkBox.Enabled Then Return
            Dim lCenaNakupSDph_New As Decimal

            ' Unbound-warehouse cards change their own purchase price. Other cards change their
            ' catalog, and a null card falls back to the lKatalog argument.
            If lKarta?.Sklad?.Neviazany Then
                lKarta.ZHromadnejFunkcie = True
                lKarta.WriteLog = True
                ' With application logic off, the entity does not react to the writes, so both
                ' purchase prices are set explicitly below.
                lKarta.AplikacnaLogikaVypnuta = True

                ' The current purchase prices are copied to the S properties before they are
                ' overwritten.
                lKarta.CenaNakupSDphS = lKarta.CenaNakupSDph
                lKarta.CenaNakupBezDphS = lKarta.CenaNakupBezDph
                ' Pri zmene ceny sa nastavuje rovnako CenaNakupBezdPH aj CenaNakupSDPH na zaklade typu zmeny
                VypocitajCenu_Karta(lKarta, NameOf(lKarta.CenaNakupBezDph), _value, _typZmeny, "", $"{CENA_BEZ_DPH}{HladinaPreZakladCeny}{NEV}")
                lCenaNakupSDph_New = CDec(lKarta.GetMemberValue(NameOf(lKarta.CenaNakupBezDph))) + DatoveFunkcieEcosun.DajDphZoZakladu(CDec(lKarta.GetMemberValue(NameOf(lKarta.CenaNakupBezDph))), lKarta.DajDphSadzba.Percento, eZaokruhlenie.NaDveDesatinneMiesta)
                ' Aplikacna logika vypnuta. Preto zapisujeme priamo do propertiesov.
                lKarta.CenaNakupSDph = lCenaNakupSDph_New
                lKarta.SetMemberValue("PlatnostCenaNakupNeviazana", _dateValue)
                lKarta.ZapisujCeny(False)
                lKarta.AplikacnaLogikaVypnuta = False
                lKarta.ZHromadnejFunkcie = False
            Else
                ' When the card has no catalog and lKatalog is null, nothing is changed.
                Dim lK As tKatalog = If(lKarta?.Katalog IsNot Nothing, lKarta.Katalog, lKatalog)
                If lK IsNot Nothing Then
                    lK.ZHromadnejFunkcie = True
                    lK.WriteLog = True

                    ' The base column for the purchase price is the net sales price of level
                    ' HladinaPreZakladCeny, used only if PouzitInuHladinuPreZakladCeny is on.
                    ' Otherwise the current net purchase price is the base.
                    VypocitajCenu_Katalog(lK, CENA_BEZ_DPH_NAKUP, _value, _typZmeny, "", $"{CENA_BEZ_DPH}{HladinaPreZakladCeny}")
                    lCenaNakupSDph_New = CDec(lK.GetMemberValue(CENA_BEZ_DPH_NAKUP)) + DatoveFunkcieEcosun.DajDphZoZakladu(CDec(lK.GetMemberValue(CENA_BEZ_DPH_NAKUP)), lK.DphSadzba.Percento, eZaokruhlenie.NaDveDesatinneMiesta)
                    lK.SetMemberValue(CENA_DPH_NAKUP, lCenaNakupSDph_New)
                    lK.SetMemberValue("PlatnostCenaNakup", DateValue)
                    lK.ZapisujCeny(False)
                    lK.ZHromadnejFunkcie = False
                End If
            End If
        End Sub

        ''' <summary>
        ''' Computes and writes the new value of column aNazovStlpca on a card. In markup mode it
        ''' may first store the markup and then leaves the rest to tKatalog.PrepocitajPrirazku,
        ''' passing the card's unbound flag. Otherwise the base price is the column's own current
        ''' value, unless PouzitInuHladinuPreZakladCeny redirects it to stlpecZakladCeny.
        ''' </summary>
        Protected Sub VypocitajCenu_Karta(
                    ByRef lKarta As tKarta,
                    aNazovStlpca As String,
                    aValue As String,
                    aSposob As eZmenaCeny,
                    hladina As String,
                    stlpecZakladCeny As String,
                    Optional stlpecZakladCeny2AkPredoslyMaHodnotu0 As String = ""
                )

            Dim lCena As Object = lKarta.GetMemberValue(aNazovStlpca)
            If aSposob = eZmenaCeny.Podla_prirazky Then
                If ZmenaPrirazky = eZmenaPrirazky.NastavitPrirazku Then NastavPrirazku(lKarta, hladina)
                tKatalog.PrepocitajPrirazku(lKarta, hladina, lKarta.Sklad.Neviazany, nastaveniaOasis, Zaokruhlenie)
                Return

            Else
                ' Null input is turned into an empty string, which then fails parsing and ends the
                ' method without changes.
                If aValue Is Nothing Then aValue = ""
                Dim lValue As Decimal
                Dim lZakladnaCena As Decimal
                ' Dots are replaced by commas, so "1.5" parses as 1.5 under a culture with comma
                ' decimals. Input that still fails to parse leaves the column unchanged.
                If Decimal.TryParse(aValue.Replace(".", ","), lValue) = False Then Return

                lZakladnaCena = lCena

                ' Skontrolovat hodnotu ZakladnaCena
                ' Ak pouziva inu hladinu, tak citat z inej hladiny
                ' z PouzitInuHladinuPreZakladCeny ak hodnota = 0 citaj z pocitanej
                If PouzitInuHladinuPreZakladCeny Then
                    lZakladnaCena = CDec(lKarta.GetMemberValue(stlpecZakladCeny))
                    ' The fallback column is read only when the primary base is exactly 0 and a
                    ' fallback name was given.
                    If lZakladnaCena = 0 AndAlso stlpecZakladCeny2AkPredoslyMaHodnotu0.IsNotEmpty Then lZakladnaCena = CDec(lKarta.GetMemberValue(stlpecZakladCeny2AkPredoslyMaHodnotu0))
                End If

                Dim lAktualnaCena As Decimal
                ' Worked example with base 200 and value 10. Na_hodnotu gives 10, O_hodnotu gives
                ' 210, O_hodnotu_nasobok gives 2000, and O_percento gives 200/100*10+200 = 220. A
                ' negative value lowers the price.
                If aSposob = eZmenaCeny.Na_hodnotu Then
                    lAktualnaCena = lValue
                ElseIf aSposob = eZmenaCeny.O_hodnotu Then
                    lAktualnaCena = lZakladnaCena + lValue
                ElseIf aSposob = eZmenaCeny.O_hodnotu_nasobok Then
                    lAktualnaCena = lZakladnaCena * lValue
                ElseIf aSposob = eZmenaCeny.O_percento Then
                    lAktualnaCena = ((lZakladnaCena / 100) * lValue) + lZakladnaCena
                Else
                    ' Any other change mode leaves the column unchanged.
                    Return
                End If

                Dim lPovolene As Boolean = True
                ' Only the first tuple item of the range check is used. A rejected price leaves
                ' the old value in place without a message.
                If Not lKarta.JeCenaVPovolenomRozsahu(aNazovStlpca, lAktualnaCena).Item1 Then lPovolene = False

                If lPovolene Then
                    lKarta.SetMemberValue(aNazovStlpca, lAktualnaCena)

                    If Zaokruhlenie <> eZaokruhlenie.Nezaokruhlovat Then
                        ' Rounding is applied to the value read back after SetMemberValue, so
                        ' anything the setter did to it is rounded too.
                        lCena = lKarta.GetMemberValue(aNazovStlpca)
                        lValue = Matematicke.Round2(CDec(lCena), Zaokruhlenie)
                        lKarta.SetMemberValue(aNazovStlpca, lValue)
                    End If
                End If

            End If
        End Sub

        ''' <summary>
        ''' Catalog version of VypocitajCenu_Karta with the same base selection, formulas, range
        ''' check and rounding. Markup recalculation is always passed False for the unbound flag.
        ''' </summary>
        Protected Sub VypocitajCenu_Katalog(
                    ByRef lKatalog As tKatalog,
                    aNazovStlpca As String,
                    aValue As String,
                    aSposob As eZmenaCeny,
                    hladina As String,
                    stlpecZakladCeny As String,
                    Optional stlpecZakladCeny2AkPredoslyMaHodnotu0 As String = ""
                )


            Dim lCena As Object = lKatalog.GetMemberValue(aNazovStlpca)

            If aSposob = eZmenaCeny.Podla_prirazky Then
                If ZmenaPrirazky = eZmenaPrirazky.NastavitPrirazku Then NastavPrirazku(lKatalog, hladina)
                tKatalog.PrepocitajPrirazku(lKatalog, hladina, False, nastaveniaOasis, Zaokruhlenie)
                Return
            Else
                Dim lValue As Decimal
                Dim lZakladnaCena As Decimal
                ' No null check here, unlike the card version, so aValue is expected to be
                ' non-null.
                If Decimal.TryParse(aValue.Replace(".", ","), lValue) = False Then Return

                lZakladnaCena = lCena

                ' Skontrolovat hodnotu ZakladnaCena
                ' Ak pouziva inu hladinu, tak citat z inej hladiny
                ' z PouzitInuHladinuPreZakladCeny ak hodnota = 0 citaj z pocitanej
                If PouzitInuHladinuPreZakladCeny Then
                    lZakladnaCena = CDec(lKatalog.GetMemberValue(stlpecZakladCeny))
                    If lZakladnaCena = 0 AndAlso stlpecZakladCeny2AkPredoslyMaHodnotu0.IsNotEmpty Then lZakladnaCena = CDec(lKatalog.GetMemberValue(stlpecZakladCeny2AkPredoslyMaHodnotu0))
                End If

                Dim lAktualnaCena As Decimal
                If aSposob = eZmenaCeny.Na_hodnotu Then
                    lAktualnaCena = lValue
                ElseIf aSposob = eZmenaCeny.O_hodnotu Then
                    lAktualnaCena = lZakladnaCena + lValue
                ElseIf aSposob = eZmenaCeny.O_hodnotu_nasobok Then
                    lAktualnaCena = lZakladnaCena * lValue
                ElseIf aSposob = eZmenaCeny.O_percento Then
                    lAktualnaCena = ((lZakladnaCena / 100) * lValue) + lZakladnaCena
                Else
                    Return
                End If

                Dim lPovolene As Boolean = True
                If Not lKatalog.JeCenaVPovolenomRozsahu(aNazovStlpca, lAktualnaCena).Item1 Then lPovolene = False

                If lPovolene Then
                    lKatalog.SetMemberValue(aNazovStlpca, lAktualnaCena)

                    If Zaokruhlenie <> eZaokruhlenie.Nezaokruhlovat Then
                        lCena = lKatalog.GetMemberValue(aNazovStlpca)
                        lValue = Matematicke.Round2(CDec(lCena), Zaokruhlenie)
                        lKatalog.SetMemberValue(aNazovStlpca, lValue)
                    End If
                End If

            End If

        End Sub

        ''' <summary>
        ''' Stores the form's Prirazka value into the catalog's "Prirazka" column for the given
        ''' level, for example "Prirazka4".
        ''' </summary>
        Public Sub NastavPrirazku(lKatalog As tKatalog, hladina As String)
            Dim propertyName As String = "Prirazka" & hladina
            lKatalog.SetMemberValue(propertyName, Prirazka)
        End Sub

        ''' <summary>
        ''' Card version, which writes the Neviazana markup column, for example
        ''' "Prirazka4Neviazana".
        ''' </summary>
        Public Sub NastavPrirazku(lKarta As tKarta, hladina As String)
            Dim propertyName As String = "Prirazka" & hladina & NEV
            lKarta.SetMemberValue(propertyName, Prirazka)
        End Sub

    End Class

    Partial Private Class PrehladavaniePanelGridu_NC
        Inherits PrehladavaniePanelGridu_tKartaSkladova

        ''' <summary>
        ''' All setup is passed through to the base constructor.
        ''' </summary>
        Public Sub New(lLayoutControl As bLayoutControl, lNastaveniaOasis As tNastaveniaOasisGlobal, Optional panelPrehladavania As uPanelGrid = Nothing)
            MyBase.New(lLayoutControl, lNastaveniaOasis, panelPrehladavania)
        End Sub

        ''' <summary>
        ''' Drives the price-list run. For each item of cennik it looks up the catalog row, or the
        ''' cards of that catalog when jeKatalog is False. It applies the item's net and gross
        ''' prices as the base through NastavRiadokNC and calls SpravCommit after each processed
        ''' item, then once more with False after the loop.
        ''' </summary>
        Public Overrides Sub PrehladajRiadky(lAplikaciaData As AplikaciaData, ByRef lPanel As uPanelGrid, lTypVyberu As eTypVyberu, Optional jeKatalog As Boolean = False)
            Dim lRow As Object
            Dim lCount As Integer = 0
            Dim lListKatalogy As New List(Of String)

            ' A new unit of work is created per run; the looked-up rows are changed and committed
            ' through it.
            lUow = New UnitOfWorkEcoSun(lAplikaciaData)

            ' Without a price list the user gets a warning and nothing is read or committed.
            If cennik Is Nothing Then
                Info.Vystraha("Cenník nie je zadaný")
                Return
            End If

            For Each cennikPolozka As tCennikPolozka In cennik.CennikPolozky

                Dim katalogOID As String = cennikPolozka.Katalog.Oid.ToString
                lListKatalogy.Add(cennikPolozka.Katalog.Oid.ToString)

                If jeKatalog Then
                    lRow = VratRiadokKatalog(katalogOID)
                Else
                    lRow = VratRiadokKartyPodlaKatalogu(katalogOID)
                End If

                If lRow IsNot Nothing Then
                    'Check if Riadok is List Of tKarta
                    If TypeOf (lRow) Is List(Of tKarta) Then
                        ' lRow is typed Object, so this loop is late-bound over the list.
                        For Each riadokFromList In lRow
                            NastavRiadokNC(riadokFromList, cennikPolozka.CenaBezDph, cennikPolozka.CenaDph)
                        Next
                    Else
                        NastavRiadokNC(lRow, cennikPolozka.CenaBezDph, cennikPolozka.CenaDph)
                    End If
                    SpravCommit(lCount, lUow, True)

                End If

            Next
            SpravCommit(lCount, lUow, False)
        End Sub

        ''' <summary>
        ''' Applies one price-list item to a card or catalog row for each level 1–8 whose checkbox
        ''' is checked and enabled, then handles the purchase price. Rows of other types and rows
        ''' outside the selected goods groups are skipped.
        ''' </summary>
        Private Sub NastavRiadokNC(ByRef lRow As Object,
                                   cenabezDph As Decimal,
                                   cenasDph As Decimal)

            Dim lKarta As tKarta = Nothing
            Dim lKatalog As tKatalog = Nothing

            If TypeOf (lRow) Is tKarta Then
                lKarta = CType(lRow, tKarta)
            ElseIf TypeOf (lRow) Is tKatalog Then
                lKatalog = CType(lRow, tKatalog)
            Else
                Return
            End If

            'ak nepatri do danej tovarovej skupiny, tak neprepocitavaj
            If Not PatriDoToverSkupiny(lRow) Then Return

            Dim lCheckBox As bCheckEdit
            Dim lJeKartaNeviazana = False
            If lKarta IsNot Nothing Then
                ' Requires the card to have a warehouse; a card with no Sklad fails here.
                lJeKartaNeviazana = lKarta.Sklad.Neviazany
            End If

            ' Level checkboxes are found by name as CHB_NAME followed by the level number, so the
            ' layout must contain all eight.
            For i As Integer = 1 To 8 'zmena cien 1-8

                lCheckBox = CType(layoutControl.GetControlByName(CHB_NAME & i.ToString), bCheckEdit)
                If lCheckBox.Checked And lCheckBox.Enabled Then

                    ' Unbound cards get their own Neviazana prices. Bound cards change their
                    ' catalog, and a catalog row also cascades to its unbound cards through
                    ' in_VsetkySklady.
                    If lJeKartaNeviazana Then
                        ZmenitCenuNaKarte(lKarta, i, cenabezDph, cenasDph)
                    Else
                        'nestrati konjunkciu ak by sme to dali prima do sub-u ak by bol
                        If TypeOf lRow Is tKarta Then
                            ZmenitCenuNaKatalogu(lKarta.Katalog, i, cenabezDph, cenasDph)
                        Else
                            ZmenitCenuNaKatalogu(lKatalog, i, cenabezDph, cenasDph, in_VsetkySklady:=True)
                        End If
                    End If
                End If

            Next

            ' The purchase-price checkbox is evaluated once per row, after all sales levels.
            lCheckBox = CType(layoutControl.GetControlByName("BCheckEditCenaNakup"), bCheckEdit)
            NastavCenuNakupnu(lCheckBox, lKarta, lKatalog, cenabezDph)

        End Sub

#Region "Prepocet"

        ''' <summary>
        ''' Price-list variant of ZmenitCenuNaKarte. Instead of resolving a base column, it passes
        ''' the item's gross price to with-VAT levels and the net price to net levels as the fixed
        ''' base.
        ''' </summary>
        Private Sub ZmenitCenuNaKarte(ByRef lKarta As tKarta, ByRef i As Integer, cenabezDph As Decimal, cenasDph As Decimal)

            If CBool(lKarta.GetMemberValue($"Blokovana{i}Neviazana")) Then Exit Sub

            lKarta.ZHromadnejFunkcie = True
            lKarta.WriteLog = True

            ' Reads the per-level setting from FormZmenaCien.NastaveniaOasis rather than the base
            ' class field; 10 again selects the with-VAT column.
            If CInt(FormZmenaCien.NastaveniaOasis.GetMemberValue(CHARAKTER_CENY & i.ToString)) = 10 Then
                VypocitajCenu_Karta(lKarta, CENA_DPH & i.ToString & NEV, _value, _typZmeny, i.ToString, cenasDph)
            Else
                VypocitajCenu_Karta(lKarta, CENA_BEZ_DPH & i.ToString & NEV, _value, _typZmeny, i.ToString, cenabezDph)
            End If

            lKarta.SetMemberValue(PLATNOST_CENY & i.ToString & NEV, _dateValue)
            lKarta.ZapisujCeny(False)
            lKarta.ZHromadnejFunkcie = False
        End Sub

        ''' <summary>
        ''' Price-list variant of ZmenitCenuNaKatalogu. It has the same blocked-level skip and
        ''' validity date, and cascades to unbound cards with the same item prices.
        ''' </summary>
        Private Sub ZmenitCenuNaKatalogu(ByRef lKatalog As tKatalog, ByRef i As Integer, cenabezDph As Decimal, cenasDph As Decimal, Optional in_VsetkySklady As Boolean = False)
            If CBool(lKatalog.GetMemberValue($"Blokovana{i}")) Then Exit Sub

            lKatalog.ZHromadnejFunkcie = True
            lKatalog.WriteLog = True

            If CInt(FormZmenaCien.NastaveniaOasis.GetMemberValue(CHARAKTER_CENY & i.ToString)) = 10 Then
                VypocitajCenu_Katalog(lKatalog, CENA_DPH & i.ToString, _value, _typZmeny, i.ToString, cenasDph)
            Else
                VypocitajCenu_Katalog(lKatalog, CENA_BEZ_DPH & i.ToString, _value, _typZmeny, i.ToString, cenabezDph)
            End If

            lKatalog.SetMemberValue(PLATNOST_CENY & i.ToString, DateValue)
            lKatalog.ZapisujCeny(False)

            If in_VsetkySklady AndAlso lKatalog.SkladoveKarty.Count > 0 Then
                For Each lKarta As tKarta In lKatalog.SkladoveKarty
                    If lKarta.Sklad?.Neviazany Then ZmenitCenuNaKarte(lKarta, i, cenabezDph, cenasDph)
                Next
            End If

            lKatalog.ZHromadnejFunkcie = False
        End Sub

        ''' <summary>
        ''' Same formulas as the base VypocitajCenu_Karta, but the base is the price-list value
        ''' zakladCeny. PouzitInuHladinuPreZakladCeny is never consulted. Example: zakladCeny 80
        ''' with O_percento 25 gives 80/100*25+80 = 100.
        ''' </summary>
        Protected Sub VypocitajCenu_Karta(ByRef lKarta As tKarta, aNazovStlpca As String, aValue As String, aSposob As eZmenaCeny, hladina As String, zakladCeny As Decimal)
            Dim lCena As Object = lKarta.GetMemberValue(aNazovStlpca)

            ' In markup mode the item prices are ignored; markup recalculation uses the card's own
            ' data.
            If aSposob = eZmenaCeny.Podla_prirazky Then
                If ZmenaPrirazky = eZmenaPrirazky.NastavitPrirazku Then NastavPrirazku(lKarta, hladina)
                tKatalog.PrepocitajPrirazku(lKarta, hladina, lKarta.Sklad.Neviazany, FormZmenaCien.NastaveniaOasis, Zaokruhlenie)
            Else
                If aValue Is Nothing Then aValue = ""
                Dim lValue As Decimal
                If Decimal.TryParse(aValue.Replace(".", ","), lValue) = False Then Return

                Dim lAktualnaCena As Decimal
                If aSposob = eZmenaCeny.Na_hodnotu Then
                    lAktualnaCena = lValue
                ElseIf aSposob = eZmenaCeny.O_hodnotu Then
                    lAktualnaCena = zakladCeny + lValue
                ElseIf aSposob = eZmenaCeny.O_hodnotu_nasobok Then
                    lAktualnaCena = zakladCeny * lValue
                ElseIf aSposob = eZmenaCeny.O_percento Then
                    lAktualnaCena = ((zakladCeny / 100) * lValue) + zakladCeny
                Else
                    Exit Sub
                End If

                Dim lPovolene As Boolean = True
                ' As in the base class, an out-of-range result is dropped silently and the old
                ' price stays.
                If Not lKarta.JeCenaVPovolenomRozsahu(aNazovStlpca, lAktualnaCena).Item1 Then lPovolene = False

                If lPovolene Then
                    lKarta.SetMemberValue(aNazovStlpca, lAktualnaCena)

                    If Zaokruhlenie <> eZaokruhlenie.Nezaokruhlovat Then
                        lCena = lKarta.GetMemberValue(aNazovStlpca)
                        lValue = Matematicke.Round2(CDec(lCena), Zaokruhlenie)
                        lKarta.SetMemberValue(aNazovStlpca, lValue)
                    End If
                End If

            End If
        End Sub

#End Region

    End Class

#End Region
End Class
End Namespace
