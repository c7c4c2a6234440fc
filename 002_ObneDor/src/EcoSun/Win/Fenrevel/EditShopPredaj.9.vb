' Resolves what a shop-sale entry typed or scanned at the till refers to, returning a stock card,
' a customer card, a pack unit, a weight or a discount, and resets the item editors between
' entries. VratKarta tries the user's six configured search modes (Hladanie1 to Hladanie6) in
' order and passes each to VratKartaCore, stopping at the first hit. The helpers look a code up in
' the EAN table, in the pack-unit table, or by cutting it into digit runs defined by the weight or
' discount masks. DajMaskuHmotnostEAN and ParseMaskaEAN turn a mask setting into positions that
' the weight and discount parsers then cut from the code. Option Compare Text makes the = string
' comparisons below case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.ExtensionsString
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditShopPredaj
    Inherits bXtraFormEcoSun

    ''' <summary>
    ''' Detaches each item editor from its data source and resets it: numeric spins go to 0D,
    ''' lookups and text go to Nothing. An editor is reset only if it still had bindings, so one
    ''' that is already unbound keeps its value. Bindings are cleared before the value is set so the
    ''' reset value is not pushed into the previously bound object. The search lookup and the line
    ''' total are reset on every call.
    ''' </summary>
    Private Sub OdBinduj()
        If pbSearchLookUpEditKartaVyhladat IsNot Nothing Then pbSearchLookUpEditKartaVyhladat.EditValue = Nothing

        If pbButtonEditVyhladat.DataBindings.Count > 0 Then
            pbButtonEditVyhladat.DataBindings.Clear()
            pbButtonEditVyhladat.EditValue = Nothing
        End If
        If pbTextEditPolozkaNazov.DataBindings.Count > 0 Then
            pbTextEditPolozkaNazov.DataBindings.Clear()
            pbTextEditPolozkaNazov.EditValue = Nothing
        End If
        If pbSpinEditPolozkaMnozstvo.DataBindings.Count > 0 Then
            pbSpinEditPolozkaMnozstvo.DataBindings.Clear()
            pbSpinEditPolozkaMnozstvo.EditValue = 0D
        End If
        If pbSpinEditPolozkaMnozstvoMJPV.DataBindings.Count > 0 Then
            pbSpinEditPolozkaMnozstvoMJPV.DataBindings.Clear()
            pbSpinEditPolozkaMnozstvoMJPV.EditValue = 0D
        End If
        If pbSpinEditNakupCena.DataBindings.Count > 0 Then
            pbSpinEditNakupCena.DataBindings.Clear()
            pbSpinEditNakupCena.EditValue = 0D
        End If
        If pbSpinEditPriemCena.DataBindings.Count > 0 Then
            pbSpinEditPriemCena.DataBindings.Clear()
            pbSpinEditPriemCena.EditValue = 0D
        End If
        If pbSpinEditMarzaPol.DataBindings.Count > 0 Then
            pbSpinEditMarzaPol.DataBindings.Clear()
            pbSpinEditMarzaPol.EditValue = 0D
        End If
        If pbLookUpEditPolozkaMJ.DataBindings.Count > 0 Then
            pbLookUpEditPolozkaMJ.DataBindings.Clear()
            pbLookUpEditPolozkaMJ.EditValue = Nothing
        End If
        If pbSpinEditPolozkaCena.DataBindings.Count > 0 Then
            pbSpinEditPolozkaCena.DataBindings.Clear()
            pbSpinEditPolozkaCena.EditValue = 0D
        End If
        ' The total is reset whenever the control exists, whether or not it is bound.
        If pbSpinEditPolozkaCenaCelkom IsNot Nothing Then pbSpinEditPolozkaCenaCelkom.EditValue = 0D
        If pbDphSadzba.DataBindings.Count > 0 Then
            pbDphSadzba.DataBindings.Clear()
            pbDphSadzba.EditValue = Nothing
        End If
        If pbSpinEditStavKarty.DataBindings.Count > 0 Then
            pbSpinEditStavKarty.DataBindings.Clear()
            pbSpinEditStavKarty.EditValue = 0D
        End If
    End Sub

    ''' <summary>
    ''' Builds the card filter for one search mode; a result of False matches nothing, so the caller
    ''' simply finds no card for that mode.
    ''' </summary>
    Private Function VratCriteriaOperator(pSklad As tSklad, pVyhladat As String, Ako As tNastaveniaShopUzivatel.eAkoHladat, pPresnaZhoda As Boolean) As CriteriaOperator
        Dim LCriteria, LCriteriaSklad, LCriteriaVariant, LCriteriaNeaktivila As CriteriaOperator
        ' The column to search is read from attributes on the enum value, so each mode names its
        ' own column.
        Dim LStlpec As String = Fw.Data.EnumHelper.GetCustomAttribute(Ako, True, GetType(Fw.Data.HladanieTabulkaStlpecAttribute))
        Dim LStlpecVariant As String = Fw.Data.EnumHelper.GetCustomAttribute(Ako, True, GetType(Fw.Data.HladanieTabulkaStlpecVariantyAttribute))

        ' When the variants feature is visible and the mode defines a variant column, that column
        ' replaces the plain one.
        If AplikaciaDataEcoSun.DajViditelnost("FenrevelModulyVarianty") AndAlso Not LStlpecVariant.IsEmpty() Then LStlpec = LStlpecVariant

        ' Every matching criterion is narrowed to the given warehouse, the document variant rule
        ' and the invalid-card rule.
        LCriteriaSklad = CriteriaOperator.Parse("Sklad = ?", pSklad.Oid)
        LCriteriaVariant = tKarta.VariantCriteriaPreDoklady(AplikaciaDataEcoSun)
        LCriteriaNeaktivila = DajCriteriaNeplatnaKarta()

        ' Exact match compares with =; otherwise StartsWith is used as a prefix search on the same
        ' column.
        If pPresnaZhoda Then
            Select Case Ako
                Case tNastaveniaShopUzivatel.eAkoHladat.Cmat, tNastaveniaShopUzivatel.eAkoHladat.SkladovePMJ,
                         tNastaveniaShopUzivatel.eAkoHladat.VRK, tNastaveniaShopUzivatel.eAkoHladat.Modul4
                    LCriteria = CriteriaOperator.Parse($"{LStlpec} = ?", pVyhladat) And LCriteriaSklad And LCriteriaVariant And LCriteriaNeaktivila
                Case tNastaveniaShopUzivatel.eAkoHladat.PLU
                    ' PLU input is used only if it consists of digits alone (IbaCisla leaves it
                    ' unchanged) and converts to a nonzero integer; for example "0042" is searched
                    ' as 42, while empty or "0" input yields False.
                    If pVyhladat = IbaCisla(pVyhladat) AndAlso pVyhladat.ToInteger <> 0 Then
                        LCriteria = CriteriaOperator.Parse($"{LStlpec} = ?", pVyhladat.ToInteger) And LCriteriaSklad And LCriteriaVariant And LCriteriaNeaktivila
                    Else
                        LCriteria = CriteriaOperator.Parse("False")
                    End If
                Case tNastaveniaShopUzivatel.eAkoHladat.PLU
                    LCriteria = CriteriaOperator.Parse($"(Cislo = ?) And (Neplatna = ?)", pVyhladat, False)
                ' Modes not listed above never produce a match through this filter.
                Case Else
                    LCriteria = CriteriaOperator.Parse("False")
            End Select
        Else
            Select Case Ako
                Case tNastaveniaShopUzivatel.eAkoHladat.Cmat, tNastaveniaShopUzivatel.eAkoHladat.SkladovePMJ,
                         tNastaveniaShopUzivatel.eAkoHladat.VRK, tNastaveniaShopUzivatel.eAkoHladat.Modul4
                    LCriteria = CriteriaOperator.Parse($"StartsWith({LStlpec}, ?)", pVyhladat) And LCriteriaSklad And LCriteriaVariant And LCriteriaNeaktivila
                Case tNastaveniaShopUzivatel.eAkoHladat.PLU
                    If pVyhladat = IbaCisla(pVyhladat) AndAlso pVyhladat.ToInteger <> 0 Then
                        LCriteria = CriteriaOperator.Parse($"StartsWith({LStlpec}, ?)", pVyhladat.ToInteger) And LCriteriaSklad And LCriteriaVariant And LCriteriaNeaktivila
                    Else
                        LCriteria = CriteriaOperator.Parse("False")
                    End If
                Case tNastaveniaShopUzivatel.eAkoHladat.PLU
                    LCriteria = CriteriaOperator.Parse($"(StartsWith(Cislo, ?)) And (Neplatna = ?)", pVyhladat, False)
                Case Else
                    LCriteria = CriteriaOperator.Parse("False")
            End Select
        End If

        Return LCriteria
    End Function

    ''' <summary>
    ''' Finds the EAN row for the code, then the card in the same catalogue item and warehouse;
    ''' returns Nothing if there is no EAN row, the row has no catalogue item, or no card exists in
    ''' that warehouse.
    ''' </summary>
    Private Function VratKartaPodlaViacEAN(pSklad As tSklad, pEAN As String) As tKarta
        Dim LVratKartu As tKarta = Nothing
        Dim LEANKarta As tEANKarty = Uow.FindObject(Of tEANKarty)(CriteriaOperator.Parse($"{NameOf(tEANKarty.Ean)} = ?", pEAN))
        If LEANKarta?.Katalog IsNot Nothing Then
            LVratKartu = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"({NameOf(tKarta.Katalog)} = ?) And ({NameOf(tKarta.Sklad)} = ?)", LEANKarta.Katalog, pSklad))
        End If
        Return LVratKartu
    End Function

    ''' <summary>
    ''' Like VratKartaPodlaViacEAN but searches pack units by their EAN. On success pMjPV receives
    ''' the matched unit; otherwise pMjPV is left as the caller passed it.
    ''' </summary>
    Private Function VratKartaPodlaBaleniaEAN(pSklad As tSklad, pEAN As String, ByRef pMjPV As tMjPV) As tKarta
        Dim LVratKartu As tKarta = Nothing
        Dim LMJPV As tMjPV = Uow.FindObject(Of tMjPV)(CriteriaOperator.Parse($"{NameOf(tMjPV.Ean)} = ?", pEAN))
        If LMJPV?.Katalog IsNot Nothing Then
            LVratKartu = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"({NameOf(tKarta.Katalog)} = ?) And ({NameOf(tKarta.Sklad)} = ?)", LMJPV.Katalog, pSklad))
        End If
        If LVratKartu IsNot Nothing Then pMjPV = LMJPV
        Return LVratKartu
    End Function

    ''' <summary>
    ''' Decodes a weight code. The mask chosen by prefix marks a run of 'c' (card number), 'm'
    ''' (whole part of the weight) and 'n' (fractional part). For example, mask "28cccccmmmnnn" and
    ''' code "2812345001250" give card number "12345" and weight string "001.250".
    ''' </summary>
    Private Function VratKartaPodlaHmotnost(pSklad As tSklad, pEAN As String, pAko As tNastaveniaShopUzivatel.eAkoHladat, ByRef pHmotnost As Decimal) As tKarta
        Dim LVratKartu As tKarta = Nothing
        Dim LMaskaEAN, LCmatEAN, LHmotnostEAN As String

        ' Zeroed first, so every early return leaves the weight at 0.
        pHmotnost = 0D

        LCmatEAN = pEAN.Trim
        LMaskaEAN = DajMaskuHmotnostEAN(LCmatEAN, AplikaciaDataEcoSun.Nastavenia.PocitacShop.MaskaHmotnostEAN.Trim)
        ' No mask whose prefix matches the code means this is not a weight code.
        If LMaskaEAN.IsEmpty Then Return Nothing

        Dim LStartCmat, LDlzkaCmat, LStartIcisla, LDlzkaIcisla, LStartDcisla, LDlzkaDcisla As Integer
        ' All three runs are required; a mask without any of them yields no card.
        If Not ParseMaskaEAN(LMaskaEAN, "c"c, LStartCmat, LDlzkaCmat) Then Return Nothing
        If Not ParseMaskaEAN(LMaskaEAN, "m"c, LStartIcisla, LDlzkaIcisla) Then Return Nothing
        If Not ParseMaskaEAN(LMaskaEAN, "n"c, LStartDcisla, LDlzkaDcisla) Then Return Nothing

        ' Rejects codes too short for any run, so the Substring calls below cannot go out of
        ' range.
        If Not LCmatEAN.MozemSubstring(LStartCmat, LDlzkaCmat) OrElse
           Not LCmatEAN.MozemSubstring(LStartIcisla, LDlzkaIcisla) OrElse
           Not LCmatEAN.MozemSubstring(LStartDcisla, LDlzkaDcisla) Then
            Return Nothing
        End If

        ' Modes other than Cmat and PLU keep the False filter, so FindObject returns no card for
        ' them.
        Dim LCriteriaHmotnostEAN As CriteriaOperator = CriteriaOperator.Parse("False")
        Select Case pAko
            Case tNastaveniaShopUzivatel.eAkoHladat.Cmat
                LCriteriaHmotnostEAN = CriteriaOperator.Parse($"({NameOf(tKarta.Sklad)} = ?) And ({NameOf(tKarta.Katalog)}.Cislo = ?)",
                                                              pSklad,
                                                              LCmatEAN.Substring(LStartCmat, LDlzkaCmat).Trim)
            Case tNastaveniaShopUzivatel.eAkoHladat.PLU
                LCriteriaHmotnostEAN = CriteriaOperator.Parse($"({NameOf(tKarta.Sklad)} = ?) And ({NameOf(tKarta.CisloPLU)} = ?)",
                                                              pSklad,
                                                              LCmatEAN.Substring(LStartCmat, LDlzkaCmat).Trim)
        End Select
        LVratKartu = Uow.FindObject(Of tKarta)(LCriteriaHmotnostEAN)
        ' The weight is computed only when a card was found; otherwise pHmotnost stays 0.
        If LVratKartu IsNot Nothing Then
            LHmotnostEAN = $"{LCmatEAN.Substring(LStartIcisla, LDlzkaIcisla)}.{LCmatEAN.Substring(LStartDcisla, LDlzkaDcisla)}"
            pHmotnost = LHmotnostEAN.ToDecimal
        End If
        Return LVratKartu
    End Function

    ''' <summary>
    ''' Splits the setting on ';', ignoring blank entries, and validates it on every call. Each mask
    ''' must start with digits, and no prefix may be a prefix of another. For example, "28…" and
    ''' "29…" pass, but "2…" and "28…" throw because one code could match both. The first mask whose
    ''' prefix starts the code is returned, or an empty string if none does.
    ''' </summary>
    Private Function DajMaskuHmotnostEAN(pEAN As String, pNastavenieMasiek As String) As String
        Dim LMaskyEAN As List(Of String) = pNastavenieMasiek.Split(";"c).Select(Function(maska) maska.Trim).Where(Function(maska) Not maska.IsEmpty).ToList
        Dim LPrefixyMasiekEAN As New List(Of String)

        For Each LMaskaEAN In LMaskyEAN
            Dim LPrefixMaskyEAN As String = DajPrefixMaskyEAN(LMaskaEAN)
            ' The message is prefixed with ZobrazPozorNamiestoErrorASchovajStacktrace, which marks
            ' the error for the application's error handling.
            If LPrefixMaskyEAN.IsEmpty Then Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & $"Maska hmotnosti v EAN ""{LMaskaEAN}"" musí mať číselný prefix (Nastavenia -> SHOP -> Špeciálne -> ""Maska hmotnosti v EAN"")")
            For Each LPrefixMasky As String In LPrefixyMasiekEAN
                If LPrefixMaskyEAN.StartsWith(LPrefixMasky) OrElse LPrefixMasky.StartsWith(LPrefixMaskyEAN) Then Throw New InvalidOperationException(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & $"Prefixy Masiek hmotností v EAN masiek sa prekrývajú: ""{LPrefixMasky}"" a ""{LPrefixMaskyEAN}. Masky musia mať unikátne prefixy (Nastavenia -> SHOP -> Špeciálne -> ""Maska hmotnosti v EAN"")")
            Next
            LPrefixyMasiekEAN.Add(LPrefixMaskyEAN)
        Next

        ' The mask and prefix lists are filled in the same order, so the same index refers to the
        ' same mask in both.
        For LIndex As Integer = 0 To LMaskyEAN.Count - 1
            If pEAN.StartsWith(LPrefixyMasiekEAN(LIndex)) Then
                Return LMaskyEAN(LIndex)
            End If
        Next
        Return String.Empty
    End Function

    ''' <summary>
    ''' Collects the leading digits of the mask and stops at the first non-digit; for example
    ''' "28ccccc…" gives "28", and a mask starting with a letter gives an empty string.
    ''' </summary>
    Private Function DajPrefixMaskyEAN(pMaska As String) As String
        Dim LPrefixMaskyEAN As String = String.Empty
        For Each LChar As Char In pMaska
            If Char.IsDigit(LChar) Then
                LPrefixMaskyEAN &= LChar
            Else
                Exit For
            End If
        Next
        Return LPrefixMaskyEAN
    End Function

    ''' <summary>
    ''' Finds the run of pZnak in the mask as a start index and length. For "28cccccmmmnnn" and 'c',
    ''' the first 'c' is at 2 and the last at 6, so the length is 6 - 2 + 1 = 5. The run must be
    ''' contiguous; "2cc1c" fails because '1' lies between the first and last 'c'.
    ''' </summary>
    Private Function ParseMaskaEAN(pMaska As String, pZnak As Char, ByRef pZaciatok As Integer, ByRef pDlzka As Integer) As Boolean
        pZaciatok = pMaska.IndexOf(pZnak)
        If pZaciatok < 0 Then
            ' Length is set to zero when the character is absent, so callers never see a stale
            ' value.
            pDlzka = 0
            Return False
        End If
        pDlzka = pMaska.LastIndexOf(pZnak) - pZaciatok + 1
        If pMaska.Substring(pZaciatok, pDlzka).Any(Function(LZnak As Char) Not LZnak.Equals(pZnak)) Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Reads a discount from a 13-character code using the discount mask. The mask's leading digits
    ''' must start the code, and its 'm' and 'n' runs give the whole and fractional parts of the
    ''' discount. Any mismatch returns 0.
    ''' </summary>
    Private Function VratZlavaEAN(pEAN As String) As Decimal
        Dim LZlavaEAN, LZlava2EAN As Decimal, LCmatEAN, LMaskaEAN, LZlavaMaskaEAN, LZlava2MaskaEAN As String
        LCmatEAN = pEAN.Trim
        LMaskaEAN = AplikaciaDataEcoSun.Nastavenia.PocitacShop.MaskaZlavaEAN.Trim

        ' Both code and mask must be exactly 13 characters; because their lengths are equal, any
        ' run found in the mask can be cut from the code without going out of range.
        If (LCmatEAN.Length <> 13) Or (LMaskaEAN.Length <> 13) Then Return 0.0

        'Zistenie konkretnej zľavy v EAN
        LZlavaMaskaEAN = String.Empty
        For Each Znak As Char In LMaskaEAN
            If IsNumeric(Znak) Then
                LZlavaMaskaEAN = LZlavaMaskaEAN & Znak
            Else
                Exit For
            End If
        Next Znak

        If LZlavaMaskaEAN.IsEmpty Then Return 0.0
        If Not LCmatEAN.StartsWith(LZlavaMaskaEAN) Then Return 0.0

        Dim LStartIcisla, LDlzkaIcisla, LStart2celezlava, LDlzka2celezlava As Integer
        ' Nothing converts to 0 for a Decimal result, so a mask without an 'm' or 'n' run yields
        ' no discount.
        If Not ParseMaskaEAN(LMaskaEAN, "m"c, LStartIcisla, LDlzkaIcisla) Then Return Nothing
        If Not ParseMaskaEAN(LMaskaEAN, "n"c, LStart2celezlava, LDlzka2celezlava) Then Return Nothing

        LZlava2MaskaEAN = String.Format("{0}.{1}", LCmatEAN.Substring(LStartIcisla, LDlzkaIcisla), LCmatEAN.Substring(LStart2celezlava, LDlzka2celezlava))
        LZlava2EAN = LZlava2MaskaEAN.ToDecimal

        Return LZlava2EAN
    End Function

    ''' <summary>
    ''' Returns True as soon as one search mode finds a card, a customer card or a nonzero discount.
    ''' AkoBoloNajdene then holds the mode that found it; after six misses the result is False and
    ''' AkoBoloNajdene stays -1. pMjPV, pHmotnost and pZlavaEAN are not reset here and are passed on
    ''' as received.
    ''' </summary>
    Private Function VratKarta(ByRef AkoBoloNajdene As tNastaveniaShopUzivatel.eAkoHladat, ByRef pKarta As tKarta, ByRef pZakaznickaKarta As tZakaznickaKarta, ByRef pMjPV As tMjPV, ByRef pZakazatGetCmat As Boolean, ByRef pHmotnost As Decimal, ByRef pZlavaEAN As Decimal, pSklad As tSklad, pVyhladat As String, Optional pPresnaZhoda As Boolean = True) As Boolean
        AkoBoloNajdene = -1
        pKarta = Nothing
        pZakaznickaKarta = Nothing

        VratKartaCore(pKarta, pZakaznickaKarta, pMjPV, pZakazatGetCmat, pHmotnost, pZlavaEAN, pSklad, pVyhladat, AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie1, pPresnaZhoda)
        ' The same success test repeats after each mode; a later mode runs only if all earlier
        ' ones found nothing.
        If pKarta IsNot Nothing Or pZakaznickaKarta IsNot Nothing Or pZlavaEAN <> 0D Then
            AkoBoloNajdene = AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie1
        Else
            VratKartaCore(pKarta, pZakaznickaKarta, pMjPV, pZakazatGetCmat, pHmotnost, pZlavaEAN, pSklad, pVyhladat, AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie2, pPresnaZhoda)
            If pKarta IsNot Nothing Or pZakaznickaKarta IsNot Nothing Or pZlavaEAN <> 0D Then
                AkoBoloNajdene = AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie2
            Else
                VratKartaCore(pKarta, pZakaznickaKarta, pMjPV, pZakazatGetCmat, pHmotnost, pZlavaEAN, pSklad, pVyhladat, AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie3, pPresnaZhoda)
                If pKarta IsNot Nothing Or pZakaznickaKarta IsNot Nothing Or pZlavaEAN <> 0D Then
                    AkoBoloNajdene = AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie3
                Else
                    VratKartaCore(pKarta, pZakaznickaKarta, pMjPV, pZakazatGetCmat, pHmotnost, pZlavaEAN, pSklad, pVyhladat, AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie4, pPresnaZhoda)
                    If pKarta IsNot Nothing Or pZakaznickaKarta IsNot Nothing Or pZlavaEAN <> 0D Then
                        AkoBoloNajdene = AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie4
                    Else
                        VratKartaCore(pKarta, pZakaznickaKarta, pMjPV, pZakazatGetCmat, pHmotnost, pZlavaEAN, pSklad, pVyhladat, AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie5, pPresnaZhoda)
                        If pKarta IsNot Nothing Or pZakaznickaKarta IsNot Nothing Or pZlavaEAN <> 0D Then
                            AkoBoloNajdene = AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie5
                        Else
                            VratKartaCore(pKarta, pZakaznickaKarta, pMjPV, pZakazatGetCmat, pHmotnost, pZlavaEAN, pSklad, pVyhladat, AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie6, pPresnaZhoda)
                            If pKarta IsNot Nothing Or pZakaznickaKarta IsNot Nothing Or pZlavaEAN <> 0D Then
                                AkoBoloNajdene = AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie6
                            Else
                                Return False
                            End If
                        End If
                    End If
                End If
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Loads the card directly by its Oid and clears every other output. The result says only
    ''' whether the card exists.
    ''' </summary>
    Private Function VratKartaPriamo(ByRef AkoBoloNajdene As tNastaveniaShopUzivatel.eAkoHladat, ByRef pKarta As tKarta, ByRef pZakaznickaKarta As tZakaznickaKarta, ByRef pMjPV As tMjPV, ByRef pZakazatGetCmat As Boolean, ByRef pHmotnost As Decimal, pKartaOid As Guid) As Boolean
        AkoBoloNajdene = Data.tNastaveniaShopUzivatel.eAkoHladat.Cmat 'Dali sem aspon default, aby sa to vsade odlisovalo.. tNastaveniaShopUzivatel.eAkoHladat.Priamo
        pKarta = Uow.FindObjectByOid(Of tKarta)(pKartaOid, False)
        pZakaznickaKarta = Nothing
        pMjPV = Nothing
        pZakazatGetCmat = False
        pHmotnost = 0D
        Return pKarta IsNot Nothing
    End Function

    ''' <summary>
    ''' Same as VratKartaPriamo; the only difference is the mode marker it reports, so callers can
    ''' tell the two paths apart.
    ''' </summary>
    Private Function VratKartaDotyk(ByRef AkoBoloNajdene As tNastaveniaShopUzivatel.eAkoHladat, ByRef pKarta As tKarta, ByRef pZakaznickaKarta As tZakaznickaKarta, ByRef pMjPV As tMjPV, ByRef pZakazatGetCmat As Boolean, ByRef pHmotnost As Decimal, pKartaOid As Guid) As Boolean
        AkoBoloNajdene = Data.tNastaveniaShopUzivatel.eAkoHladat.SkladovePMJ 'Dali sem aspon default, aby sa to vsade odlisovalo.. tNastaveniaShopUzivatel.eAkoHladat.Dotyk
        pKarta = Uow.FindObjectByOid(Of tKarta)(pKartaOid, False)
        pZakaznickaKarta = Nothing
        pMjPV = Nothing
        pZakazatGetCmat = False
        pHmotnost = 0D
        Return pKarta IsNot Nothing
    End Function

End Class

End Namespace
