' Provides helpers for a shop receipt editing form. The helpers read a quantity prefix typed into
' the search box, build storno lines that mirror existing ones, and turn a receipt discount into
' discount lines split by VAT rate. They also generate packaging lines recursively along an item's
' unit chain, reapply or cancel the individual discount percentage on lines, keep line ordering,
' remember the chosen warehouse and bind the editors to the current line. Option Compare Text
' makes the = comparisons of strings here case-insensitive.
Option Compare Text

Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports System.Windows.Forms
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditShopPredaj
    Inherits bXtraFormEcoSun

#Region "Pomocne metody pre pouzivatela"

    ''' <summary>
    ''' Reads a quantity prefix such as "*3" (quantity 3), "/4" (quantity 0.25) or "*-2" (quantity
    ''' -2) and stores it in _PocetKusovNasledujucejPolozky. Returns False, with the field left
    ''' unchanged, when the text is not such a prefix, so the caller can treat it as an ordinary
    ''' search.
    ''' </summary>
    Private Function SpracovanyPocetKusovNasledujucejPolozky(ByVal Vyhladat As String) As Boolean
        Dim lValue As Decimal
        Dim lTextInp As String
        Dim lUznamenajNasobic As Integer = 1

        If String.IsNullOrEmpty(Vyhladat) Then Return False

        If Not Vyhladat.StartsWith("*") And Not Vyhladat.StartsWith("/") Then Return False

        ' Requires at least one character after the prefix, so a bare "*" or "/" is rejected.
        If Not Vyhladat.Trim.Length > 1 Then Return False

        lTextInp = Vyhladat.Substring(1)

        ' A minus anywhere in the number makes the result negative, so "*2-" also gives -2.
        If lTextInp.Contains("-") Then
            lTextInp = lTextInp.Replace("-", "")
            lUznamenajNasobic = -1
        End If

        If Not Decimal.TryParse(lTextInp, lValue) Then Return False

        ' After the minus is stripped the number must be positive, so "*0" and "/0" return False,
        ' and the division below never divides by zero.
        If Not CDec(lTextInp) > 0 Then Return False

        If Vyhladat.StartsWith("*") Then lValue = CDec(lTextInp) * lUznamenajNasobic
        If Vyhladat.StartsWith("/") Then
            ' The reciprocal is rounded to three decimals: "/3" gives 0.333. "/5000" rounds to 0,
            ' and that zero result is replaced by 1.
            lValue = Math.Round(1 / CDec(lTextInp), 3, MidpointRounding.AwayFromZero) * lUznamenajNasobic
            If lValue = 0 Then lValue = 1
        End If

        Me._PocetKusovNasledujucejPolozky = lValue

        Return True
    End Function

    ''' <summary>prevezme data z Zdroj
    ''' </summary>
    Private Function VytvorPolozkuStorno(Zdroj As tParagonPol) As tParagonPol
        ' The storno line is created in the source line's unit of work and attached to this form's
        ' receipt, not to the source's receipt.
        Dim Cil As New tParagonPol(Zdroj.Uow)

        Cil.Paragon = Me.Paragon

        Cil.TypPolozky = tParagonPol.eTypPolozky.storno
        Cil.Poradie = VratPoradiePolozkaNova(Cil)

        Cil.CharakterPolozky = Zdroj.CharakterPolozky
        Cil.SkladKarta = Zdroj.SkladKarta

        Cil.CisloPolozky = Zdroj.CisloPolozky
        Cil.NazovPolozky = Zdroj.NazovPolozky

        Cil.MJ = Zdroj.MJ
        Cil.MJPV = Zdroj.MJPV
        ' Quantities and the package count are negated while all prices are copied unchanged, so
        ' the storno line cancels the source line's amount.
        Cil.Vydaj = Zdroj.Vydaj * -1
        Cil.Vydaj_mj = Zdroj.Vydaj_mj * -1

        Cil.Balenie = Zdroj.Balenie * -1

        Cil.DphSadzba = Zdroj.DphSadzba

        Cil.CenaDph = Zdroj.CenaDph
        Cil.CenaDphPredZlD = Zdroj.CenaDphPredZlD
        Cil.CenaDphPredZlP = Zdroj.CenaDphPredZlP
        Cil.CenaDphCennik = Zdroj.CenaDphCennik

        Cil.CenaBezDph = Zdroj.CenaBezDph
        Cil.CenaBezDphPredZlD = Zdroj.CenaBezDphPredZlD
        Cil.CenaBezDphPredZlP = Zdroj.CenaBezDphPredZlP
        Cil.CenaBezDphCennik = Zdroj.CenaBezDphCennik

        Return Cil
    End Function

#End Region


#Region "Zlava od cien"

    Private Sub VytvorPolozkyIndividualnaZlava(pKarta As tKarta)
        Dim lSumy As Dictionary(Of tDphSadzba, Decimal)

        ' The receipt computes the discount amount for each VAT rate from its individual
        ' percentage. Rates with a zero amount are skipped, so no empty discount lines appear.
        lSumy = Me.Paragon.VratZlavaIndividualnaNarokZoznamPodlaSadzbyDPHVypocetBlocek(Me.Paragon.ZlavaIndividualnaPerc, False)

        For Each lSuma As KeyValuePair(Of tDphSadzba, Decimal) In lSumy
            If lSuma.Value = 0 Then Continue For
            ' The line text shows the percentage with two decimals, e.g. 5 becomes "Individuálna
            ' zľava 5.00%" in the current culture's format.
            Me.VytvorPolozkuZlava(String.Format("Individuálna zľava {0:F2}%", Me.Paragon.ZlavaIndividualnaPerc), lSuma.Value, pKarta, lSuma.Key)
        Next
    End Sub

    Private Sub VytvorPolozkyZlavaPodlaSadzbyDPH(pText As String, pSumaZlavy As Decimal, pKarta As tKarta)
        Dim lSumy As Dictionary(Of tDphSadzba, Decimal)

        ' Splits a fixed total discount across the receipt's VAT rates, one discount line per
        ' nonzero share.
        lSumy = Me.Paragon.VratZlavaRozpisSumyPodlaSadzbyDPH(pSumaZlavy)

        For Each lSuma As KeyValuePair(Of tDphSadzba, Decimal) In lSumy
            If lSuma.Value = 0 Then Continue For
            Me.VytvorPolozkuZlava(pText, lSuma.Value, pKarta, lSuma.Key)
        Next
    End Sub

    Private Sub VytvorPolozkuZlava(pText As String, pSuma As Decimal, pKarta As tKarta, pDphSadzba As tDphSadzba)
        Dim lNovaPolozka As tParagonPol

        lNovaPolozka = New tParagonPol(Me.Paragon.Uow)

        lNovaPolozka.Paragon = Paragon

        ' A positive amount makes a discount line. Zero or a negative amount makes a surcharge
        ' (prirazka) line.
        lNovaPolozka.TypPolozky = If(pSuma > 0, tParagonPol.eTypPolozky.ZlavaIndividualna, tParagonPol.eTypPolozky.prirazka)
        lNovaPolozka.Poradie = Me.VratPoradiePolozkaNova(lNovaPolozka)
        lNovaPolozka.SkladKarta = pKarta
        ' The "." number marks generated discount and surcharge lines.
        ' PrepocitajPolozkyIndividualnaZlava uses it to leave these lines out of recalculation.
        lNovaPolozka.CisloPolozky = "."
        lNovaPolozka.NazovPolozky = pText
        lNovaPolozka.DphSadzba = pDphSadzba

        ' The quantity is fixed at -1, so the amount is counted with the opposite sign to the
        ' price.
        lNovaPolozka.Vydaj = -1

        lNovaPolozka.CenaDph = pSuma
        lNovaPolozka.CenaDphCennik = lNovaPolozka.CenaDph

        ' The net price is derived from the gross amount and the rate: 12 at 20 % gives 12 / 1.2 =
        ' 10.
        lNovaPolozka.CenaBezDph = pSuma / (1 + (pDphSadzba.Percento / 100))
        lNovaPolozka.CenaBezDphCennik = lNovaPolozka.CenaBezDph

        Me.ObrazokPrirad(lNovaPolozka)
    End Sub

#End Region

#Region "vytvorenie polozky pre generovanie obalov"

    Private Function VratNeskladovuKartuIndividualnaZlava() As tKartaNeskladova
        Return VratNeskladovuKartuIndividualnaZlava_Core(Me.AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaIndividualnaNeskladovaOid)
    End Function

    Private Function VratNeskladovuKartuIndividualnaZlavaN() As tKartaNeskladova
        Return VratNeskladovuKartuIndividualnaZlava_Core(Me.AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaIndividualnaNeskladovaOidN)
    End Function


    ''' <summary>
    ''' Uses the card configured by Oid when the Oid is set and the card exists in the receipt's
    ''' unit of work. Otherwise it falls back to the dot card of the computer's default warehouse.
    ''' </summary>
    Private Function VratNeskladovuKartuIndividualnaZlava_Core(ByVal pKartaOid As Guid) As tKartaNeskladova
        Dim lKarta As tKartaNeskladova = Nothing

        If pKartaOid.IsNotEmpty Then lKarta = Me.Paragon.Uow.FindObjectByOid(Of tKartaNeskladova)(pKartaOid, False)
        If lKarta Is Nothing Then lKarta = tKarta.VratKartuBodkovu(Me.Paragon.Uow, Me.AplikaciaDataEcoSun.Nastavenia.PocitacShop.SkladPredvoleny)

        Return lKarta
    End Function

#End Region

#Region "Generovanie obalov"

    Private Function GenerujObaly(pPolozka As tParagonPol) As Boolean
        Dim r As Boolean

        ' A missing line or a line without a shop document produces no packaging and no message.
        If pPolozka?.DokladFenrevelShop Is Nothing Then Return False
        ' The message accumulator is cleared before the recursive generation, because
        ' GenerujObalPolozku appends one line for each missing package.
        Me.ObalyChybajuce = String.Empty

        ' The package count goes to receipt, issue or both, depending on the document's movement
        ' flags; a flag that is off gets 0.
        r = Me.GenerujObalPolozku(pPolozka, pPolozka.MJPV, If(pPolozka.DokladFenrevelShop.TpohPrijem, pPolozka.Balenie, 0), If(pPolozka.DokladFenrevelShop.TpohVydaj, pPolozka.Balenie, 0))

        ' All missing packages from the whole chain are reported together in one warning.
        If Not Me.ObalyChybajuce.IsEmpty Then DevExpress.XtraEditors.XtraMessageBox.Show(Me.ObalyChybajuce, "Pozor", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Return r
    End Function

    ''' <summary>
    ''' Creates or updates the packaging line for one unit level and then continues to the next
    ''' level through DajDalsiObal. It returns False when the unit has no package or the warehouse
    ''' lacks the package card.
    ''' </summary>
    Private Function GenerujObalPolozku(lPolozka As tParagonPol, lMJPV As tMjPV, lPrijem As Decimal, lVydaj As Decimal) As Boolean
        Dim lKartaObal As tKartaObal
        Dim lObalPolozka As tParagonPol
        Dim lNovyObal As Boolean = False

        ' A unit without its own package is only followed further when it is a packaging-type
        ' unit. The first catalog unit passing VratFunkciaMJtypPV is tried instead, with the
        ' package count converted through PrepocetMJ.
        If lMJPV?.Obal Is Nothing Then
            If lMJPV Is Nothing OrElse lMJPV.Typ <> eTypMJ.Balenie Then Return False

            Dim lRelevantneMJ As tMjPV = lPolozka.Katalog.VsetkyMJ.Cast(Of tMjPV).Where(Me.VratFunkciaMJtypPV).Select(Function(m) m).FirstOrDefault

            If lRelevantneMJ?.Obal Is Nothing Then Return False

            Return Me.GenerujObalPolozku(lPolozka, lRelevantneMJ,
                                         If(lPolozka.DokladFenrevelShop.TpohPrijem, lMJPV.PrepocetMJ(lPolozka.Balenie, False), 0),
                                         If(lPolozka.DokladFenrevelShop.TpohVydaj, lMJPV.PrepocetMJ(lPolozka.Balenie, False), 0))
        End If

        ' The package card is looked up in the same warehouse as the goods line's card.
        lKartaObal = Uow.FindObject(Of tKartaObal)(CriteriaOperator.Parse("Sklad=? and Katalog=?", lPolozka.SkladKarta.Sklad, lMJPV.Obal))

        If lKartaObal Is Nothing Then
            Dim lHlaska As String = String.Format("Na sklade ""{0}"" chýba obal ""{1}""", lPolozka.SkladKarta.Sklad.CisloNazov, lMJPV.Obal.CisloNazov)

            Me.ObalyChybajuce = If(Me.ObalyChybajuce.IsEmpty, lHlaska, String.Concat(Me.ObalyChybajuce, ControlChars.CrLf, lHlaska))

            Return False
        End If

        lObalPolozka = Me.DajObalPolozku(lPolozka, lKartaObal, lNovyObal)

        lObalPolozka.SetDokladFenrevelShop(lPolozka.DokladFenrevelShop)
        lObalPolozka.TypPolozky = lPolozka.TypPolozky
        ' Only a newly created package line gets a new position; a reused line keeps its position.
        lObalPolozka.Poradie = If(lNovyObal, Me.VratPoradiePolozkaNova(lObalPolozka), lObalPolozka.Poradie)
        lObalPolozka.NazovPolozky = lKartaObal.Katalog.Nazov
        lObalPolozka.CisloPolozky = lKartaObal.Katalog.Cislo
        lObalPolozka.SkladKarta = lKartaObal
        lObalPolozka.MJ = lObalPolozka.SkladKarta.Katalog.MJ

        ' Quantities are overwritten on every call, so a reused package line follows the current
        ' quantity of its goods line.
        lObalPolozka.Prijem = lPrijem
        lObalPolozka.Vydaj = lVydaj

        lObalPolozka.GenerovanyObal = True

        Me.ObrazokPrirad(lObalPolozka)

        ' The package line itself is passed on as the goods line. This lets a package that has its
        ' own package produce a further line.
        Me.DajDalsiObal(lPolozka, lPolozka.ObalPolozkaBase, lMJPV, lPrijem, lVydaj)

        Return True
    End Function

    ''' <summary>
    ''' Reuses the linked package line when it already points to the same card. Otherwise it creates
    ''' a line of the same runtime class in the same session, links it and adds it to the receipt.
    ''' pNovyObal is set to True only in that case.
    ''' </summary>
    Private Function DajObalPolozku(pPolozka As tParagonPol, pObal As tKarta, ByRef pNovyObal As Boolean) As tParagonPol
        If Not pPolozka.ObalPolozkaBase Is Nothing AndAlso pPolozka.ObalPolozkaBase.SkladKarta Is pObal Then Return pPolozka.ObalPolozkaBase

        pNovyObal = True
        DajObalPolozku = DirectCast(Activator.CreateInstance(pPolozka.ClassInfo.ClassType, pPolozka.Session), tParagonPol)
        pPolozka.SetObalPolozkaBase(DajObalPolozku)
        Me.Paragon.Polozky.Add(pPolozka.ObalPolozkaBase)
    End Function


    Private Function DajDalsiObal(lTovarPolozka As tParagonPol, lPolozka As tParagonPol, lMJPV As tMjPV, lPrijem As Decimal, lVydaj As Decimal) As Boolean
        DajDalsiObal = True

        ' The walk stops when the unit's reference unit is the catalog's base unit, or when there
        ' is no unit left.
        If Not lMJPV Is Nothing AndAlso Not lMJPV.ReferencnaMJ Is lTovarPolozka.SkladKarta.Katalog.MJ Then
            Dim lObalMJPV As tMjPV

            lObalMJPV = lTovarPolozka.SkladKarta.Katalog.VsetkyMJ.NajdiObjekt(DevExpress.Data.Filtering.CriteriaOperator.Parse("MJ=?", lMJPV.ReferencnaMJ))

            ' A reference unit without a package is skipped: quantities are converted and the walk
            ' continues upward. In that branch the result stays True whatever the deeper call
            ' returns.
            If lObalMJPV?.Obal Is Nothing Then
                lPrijem = lMJPV.PrepocetMJ(lPrijem, False)
                lVydaj = lMJPV.PrepocetMJ(lVydaj, False)
                Me.DajDalsiObal(lTovarPolozka, lPolozka, lObalMJPV, lPrijem, lVydaj)
            Else
                DajDalsiObal = Me.GenerujObalPolozku(lPolozka, lObalMJPV, lMJPV.PrepocetMJ(lPrijem, False), lMJPV.PrepocetMJ(lVydaj, False))
            End If
        End If
    End Function


#End Region

#Region "cenotvorba pri zmene parametrov"

    ''' <summary>
    ''' Copies the receipt's individual percentage onto every eligible line. Lines are skipped when
    ''' they have no card, when their catalog excludes discounts (unless the computer setting
    ''' overrides it), when a quantity discount is already applied to a catalog that forbids
    ''' combining, when the price comes from an individual price list (unless globally allowed),
    ''' when the discount is frozen, or when they are generated "." discount or surcharge lines.
    ''' </summary>
    Private Sub PrepocitajPolozkyIndividualnaZlava()
        For Each lPolozka As tParagonPol In Me.Paragon.Polozky
            If lPolozka.SkladKarta?.Katalog Is Nothing Then Continue For

            If lPolozka.SkladKarta.Katalog.NieZlavy AndAlso Not Me.AplikaciaDataEcoSun.Nastavenia.PocitacShop.UplatnitZlavyAjNaPolKdeKartaMaZapnuteNeuplatnovatZlavy Then Continue For
            If lPolozka.SkladKarta.Katalog.NieZlavyAkMnozstevna AndAlso lPolozka.ZlavaMnozstevnaPercento <> 0 Then Continue For
            If Not Me.Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.UplatDoklZlavuNaIndCennik AndAlso lPolozka.PovodCeny = ePovodCeny.Ind_Cenník Then Continue For
            If lPolozka.ZmrazenaZlava Then Continue For
            If (lPolozka.TypPolozky = tParagonPol.eTypPolozky.ZlavaIndividualna OrElse lPolozka.TypPolozky = tParagonPol.eTypPolozky.prirazka) AndAlso lPolozka.CisloPolozky = "." Then Continue For

            lPolozka.ZlavaIndividPercento = Me.Paragon.ZlavaIndividualnaPerc
        Next
    End Sub

    ''' <summary>
    ''' Restores the pre-discount prices from the snapshot fields before clearing the percentage.
    ''' Lines with no individual discount are left untouched.
    ''' </summary>
    Private Sub PrepocitajPolozkyIndividualnaZlavaZrusit()
        For Each lPolozka As tParagonPol In Me.Paragon.Polozky
            If lPolozka.ZlavaIndividPercento = 0 Then Continue For

            lPolozka.CenaDph = lPolozka.CenaDphPredZlD
            lPolozka.CenaBezDph = lPolozka.CenaBezDphPredZlD
            lPolozka.ZlavaIndividPercento = 0
        Next
    End Sub

#End Region

#Region "Pomôcky poradie"

    ''' <summary>
    ''' The first assignment is always overwritten. With 4 lines in the collection the result is 4,
    ''' or 5 when the line is not shown in the collection.
    ''' </summary>
    Private Function VratPoradiePolozkaNova(ByVal Polozka As tParagonPol) As Integer
        VratPoradiePolozkaNova = 1

        VratPoradiePolozkaNova = Me.Paragon.Polozky.Count
        If Not Polozka.ZobrazovatVCollection Then VratPoradiePolozkaNova += 1
    End Function

    ''' <summary>
    ''' Renumbers positions 1..n in collection order, closing gaps left by removed lines.
    ''' </summary>
    Private Sub PoradiePrecislujPolozky()
        Dim lPoradie As Integer = 1
        For Each lPolozka As tParagonPol In Me.Paragon.Polozky
            lPolozka.Poradie = lPoradie
            lPoradie += 1
        Next
    End Sub

#End Region


#Region "Sklad"

    Private Sub ZapamatatSklad()
        Dim lSklad As tSklad

        lSklad = pbGridLookUpEditXnoSklad.EditValue
        If lSklad Is Nothing Then Exit Sub
        ' The warehouse is fetched again by key through the settings' own unit of work before it
        ' is assigned. This is because XPO objects cannot be assigned across sessions.
        Me.AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Sklad = Me.AplikaciaDataEcoSun.Nastavenia.Uow.GetObjectByKey(GetType(tSklad), lSklad.Oid)
    End Sub

    Private Sub PripravCenyNaKarte()
        Dim lSklad As tSklad = Me.pbGridLookUpEditXnoSklad.EditValue

        ' Without a selected warehouse the card prices stay as they were.
        If lSklad Is Nothing Then Return

        Me.Paragon.CenyNaKarte.NastavMamZmenuPoli()
        Me.Paragon.CenyNaKarte.OidSkladu = lSklad.Oid
        Me.Paragon.CenyNaKarte.SkladNeviazany = lSklad.Neviazany
        Me.Paragon.CenyNaKarte.PotlacitNastavenieGridu = True

        ' A price level switched on the receipt takes precedence. With Žiadna_cena the default
        ' price setup is used.
        If Not Me.Paragon.PrepnutaCenovaHladina = eCenoveHladiny.Žiadna_cena Then
            Me.Paragon.NastavCenyNaKarte(Me.Paragon.PrepnutaCenovaHladina)
        Else
            Me.Paragon.NastavCenyNaKarte()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Bindovanie objektov na editácie
    ''' </summary>
    Private Sub Binduj()

        ' Each binding is added only when the control has none, so repeated calls do not duplicate
        ' bindings. A binding chosen on the first call stays in place even if the line's unit type
        ' later changes.
        If Me.pbButtonEditVyhladat.DataBindings.Count = 0 Then
            SpolFun.BindXpoTextEdit(Me.pbButtonEditVyhladat, "CisloPolozky", Me.Paragon.Polozky, Me.ParagonPolozka, False)
        End If

        If Me.pbTextEditPolozkaNazov.DataBindings.Count = 0 Then
            SpolFun.BindXpoTextEdit(Me.pbTextEditPolozkaNazov, "NazovPolozky", Me.Paragon.Polozky, Me.ParagonPolozka, False)
        End If

        ' For packaging units the quantity editor edits Balenie. For other units it edits Vydaj,
        ' and the pieces editor uses Vydaj_mj for count units.
        If Not Me.ParagonPolozka.MJPVJeBalenie Then
            If Me.pbSpinEditPolozkaMnozstvo.DataBindings.Count = 0 Then
                SpolFun.BindXpoTextEdit(Me.pbSpinEditPolozkaMnozstvo, "Vydaj", Me.Paragon.Polozky, Me.ParagonPolozka, False)
            End If
            If Me.ParagonPolozka.MJPV?.Typ = eTypMJ.PoctovaMJ Then
                SetCalcEditKusyMjBinding("Vydaj_mj")
            Else
                SetCalcEditKusyMjBinding("Vydaj")
            End If
        Else
            SetCalcEditKusyMjBinding("Vydaj")

            If Me.pbSpinEditPolozkaMnozstvo.DataBindings.Count = 0 Then
                SpolFun.BindXpoTextEdit(Me.pbSpinEditPolozkaMnozstvo, "Balenie", Me.Paragon.Polozky, Me.ParagonPolozka, False)
            End If
        End If

        ' Purchase price, average price and margin are bound only for users with the VidietMarzu
        ' permission.
        If Me.AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Povoleny Then

            If Me.pbSpinEditNakupCena.DataBindings.Count = 0 Then
                SpolFun.BindXpoTextEdit(Me.pbSpinEditNakupCena, "NakupnaCena", Me.Paragon.Polozky, Me.ParagonPolozka, False)
            End If

            If Me.pbSpinEditPriemCena.DataBindings.Count = 0 Then
                SpolFun.BindXpoTextEdit(Me.pbSpinEditPriemCena, "PriemernaCena", Me.Paragon.Polozky, Me.ParagonPolozka, False)
            End If

            If Me.pbSpinEditMarzaPol.DataBindings.Count = 0 Then
                SpolFun.BindXpoTextEdit(Me.pbSpinEditMarzaPol, "PercentoMarze", Me.Paragon.Polozky, Me.ParagonPolozka, False)
            End If

        End If

        If Me.pbLookUpEditPolozkaMJ.DataBindings.Count = 0 Then
            ' The trailing "!" makes the lookup bind to the unit object itself rather than to its
            ' key.
            Me.pbLookUpEditPolozkaMJ.DataBindings.Add("EditValue", Me.Paragon.Polozky, "MJ!", True, DataSourceUpdateMode.OnPropertyChanged)
        End If

        If Me.pbSpinEditPolozkaCena.DataBindings.Count = 0 Then
            ' The price editor edits the gross price unless the computer is set to enter prices
            ' without VAT.
            SpolFun.BindXpoTextEdit(Me.pbSpinEditPolozkaCena, If(Not Me.AplikaciaDataEcoSun.Nastavenia.PocitacShop.ZadavatCenuBezDPH, "CenaDph", "CenaBezDph"), Me.Paragon.Polozky, Me.ParagonPolozka, False)
        End If

        If Me.pbDphSadzba.DataBindings.Count = 0 Then
            Me.pbDphSadzba.Properties.Columns.Clear()
            SpolFun.BindXpoLookup(Me.pbDphSadzba, "Percento", Me.xpcDphSadzby, $"{NameOf(tParagonPol.DphSadzba)}!", New String() {"Percento", "TypDph"}, Me.ParagonPolozka, 0)
        End If

        If Me.pbSpinEditStavKarty.DataBindings.Count = 0 Then
            SpolFun.BindXpoTextEdit(Me.pbSpinEditStavKarty, $"{NameOf(tParagonPol.SkladKarta)}.{NameOf(tKarta.Stav)}", Me.Paragon.Polozky, Me.ParagonPolozka, False)
        End If

        Me.MJPVZapnut(False)

        Me.NastavMaskuMnozstvo()

        Me.ZobrazStatusCenaMJ(True)
        Me.ZobrazStatusKartaStav(False)
        Me.ZobrazStatusLubovolnyTextPolozky(False)

    End Sub

End Class
End Namespace
