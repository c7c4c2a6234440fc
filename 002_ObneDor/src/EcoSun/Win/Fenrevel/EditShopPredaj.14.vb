' Handles the sale form's receipt-line work: per-line discount commands, finding a stock card from
' the search box, a card id or a touch card, and filling the edited ParagonPolozka from it,
' building the unit list, switching price levels, and the form's open and close events.
' PolozkaVyhladat is the main path: it resolves a tKarta, reloads it if its catalog changed in the
' database, then sets the card, unit, VAT rate, quantity and prices on the line, and either saves
' it or leaves it open. Most commands end with PolozkaZrusit, which returns OknoMod to Prezeranie
' by deleting a new line or reverting an edited one. Option Compare Text makes string comparisons
' here, such as the "." catalog number test, case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditShopPredaj
    Inherits bXtraFormEcoSun

#Region "Triedne premenne"

#End Region

#Region "Vaha"

#End Region

#Region "Panel"

#End Region

#Region "Nastavenia UI a Triedne"

#End Region

#Region "Ovladacie prvky"

#End Region

#Region "Ovladanie ZlavaMnozstevna a ZlavaVsetky"

    ''' <summary>
    ''' Checks run in a fixed order: the global switch, then the receipt lock, a focused row, the
    ''' line lock, an existing MnozstevnaPolozkovaZlava, the catalog's NieZlavy flag and the
    ''' frozen-price flag. Any failed check ends the method before the helper applies the discount.
    ''' </summary>
    Private Sub PolozkaZlavaMnozstevnaPridat()

        If Not AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaMnozstevnaZapnuta Then
            Info.Vystraha("Množstevné zľavy na položku nie sú zapnuté v nastaveniach zliav!")
            Return
        End If

        If BlocekZamknuty() Then Return

        Dim oParagonPolozka As tParagonPol = DirectCast(pbGridViewPolozky.GetRow(pbGridViewPolozky.FocusedRowHandle), tParagonPol)
        If oParagonPolozka Is Nothing Then
            Info.Vystraha("Debug: PolozkaZlavaMnozstevnaPridat()!")
            Return
        End If

        If PolozkaZamknuta(oParagonPolozka, True) Then Return

        If oParagonPolozka.MnozstevnaPolozkovaZlava Is Nothing Then Return

        ' The ?. means a line with no SkladKarta or no Katalog passes this check. NieZlavy blocks
        ' the discount only while the computer-level setting does not allow discounts on such
        ' cards.
        If oParagonPolozka.SkladKarta?.Katalog IsNot Nothing AndAlso oParagonPolozka.SkladKarta.Katalog.NieZlavy AndAlso Not AplikaciaDataEcoSun.Nastavenia.PocitacShop.UplatnitZlavyAjNaPolKdeKartaMaZapnuteNeuplatnovatZlavy Then
            Info.Vystraha("Na túto položku nie je možné uplatniť množstevnú zľavu!", "Katalógová karta má zakázané zľavy.")
            Return
        End If

        If oParagonPolozka.ZmrazenaZlava Then
            Info.Vystraha("Na túto položku nie je možné uplatniť množstevnú zľavu!", "Je nastavený príznak zmrazenia ceny.")
            Return
        End If

        ' The discount is applied first, then the receipt total is recomputed, and only then is
        ' the line's edit mode closed.
        oZlavyHelperWinOasis.UrobZlavuMnozsPolozkovu(oParagonPolozka, "") : ZobrazSumaCelkom() : PolozkaZrusit()
    End Sub

    ''' <summary>
    ''' Sets ZmrazenaZlava and zeroes both discount percentages. The flag then blocks quantity
    ''' discounts in PolozkaZlavaMnozstevnaPridat. PolozkaZrusit is not called here, so OknoMod
    ''' stays unchanged.
    ''' </summary>
    Private Sub PolozkaZlavaZmrazit()

        If BlocekZamknuty() Then Return

        Dim oParagonPolozka As tParagonPol = DirectCast(pbGridViewPolozky.GetRow(pbGridViewPolozky.FocusedRowHandle), tParagonPol)
        If oParagonPolozka Is Nothing Then
            Info.Vystraha("Debug: PolozkaZlavaZmrazit()!")
            Return
        End If

        If PolozkaZamknuta(oParagonPolozka, True) Then Return

        oParagonPolozka.ZmrazenaZlava = True
        oParagonPolozka.ZlavaIndividPercento = 0
        oParagonPolozka.ZlavaMnozstevnaPercento = 0
        ZobrazSumaCelkom()
    End Sub

    ''' <summary>
    ''' Zeroes both discount percentages but leaves ZmrazenaZlava as it is. With no focused row it
    ''' returns without a message.
    ''' </summary>
    Private Sub PolozkaZlavaVsetkyVymazat()

        If BlocekZamknuty() Then Return

        Dim oParagonPolozka As tParagonPol = DirectCast(pbGridViewPolozky.GetRow(pbGridViewPolozky.FocusedRowHandle), tParagonPol)
        If oParagonPolozka Is Nothing Then Return

        If PolozkaZamknuta(oParagonPolozka, True) Then Return

        oParagonPolozka.ZlavaIndividPercento = 0
        oParagonPolozka.ZlavaMnozstevnaPercento = 0

        ZobrazSumaCelkom() : PolozkaZrusit()
    End Sub

#End Region

#Region "Vyhladavanie - Poloziek, MP, MJ, CP"

    ''' <summary>
    ''' VynutenyGetCmat skips the special-code handling and the three direct lookups and goes
    ''' straight to VratKartaGetCmat. Otherwise an empty pDotykKartaOid together with an empty
    ''' pKartaOid searches by the text in the search box, a non-empty pKartaOid looks the card up
    ''' directly, and a non-empty pDotykKartaOid takes the touch-card route. pModifikator is used
    ''' only by the VratKartaGetCmat fallback.
    ''' </summary>
    Friend Sub PolozkaVyhladat(VynutenyGetCmat As Boolean, pModifikator As GridKarta.eKlavesModifikator, pKartaOid As Guid, pDotykKartaOid As Guid)

        Dim CMAT As String = String.Empty
        Dim Karta As tKarta = Nothing
        Dim Sklad As tSklad = Nothing
        Dim nAkoHladat As tNastaveniaShopUzivatel.eAkoHladat = tNastaveniaShopUzivatel.eAkoHladat.Nedefinovane
        Dim oKartaNajdena As Boolean = False
        Dim oKartaDotyk As Boolean = False
        Dim oKartaVyhladana As tKarta = Nothing
        Dim oZakaznickaKarta As tZakaznickaKarta = Nothing
        Dim oKartaEAN As Boolean
        Dim oKartaVyhladanaPresne As Boolean
        Dim oInyCmat As tMjPV = Nothing
        Dim oVynuteneMnozstvoA As Boolean
        Dim oVynuteneMnozstvoB As Decimal
        Dim oVynuteneMnozstvoC As Decimal
        Dim oCenaAD As Decimal
        Dim oCenaAVyplnena As Boolean

        ' Guards against a second search starting while one is running, and against searching
        ' while the form is only viewing or is closed. The flag is set only after these checks
        ' pass.
        If BeziVyhladavanie Then Return
        If OknoMod = eOknoMod.Prezeranie Or OknoMod = eOknoMod.Uzatvorene Then Return

        If Not pDotykKartaOid.IsEmpty Then
            ' On the touch path, a price already typed into the price editor is kept when the
            ' current line has no card or has the same card, and the editor is editable and holds
            ' a value. For example, typing 2.50 and touching the same card sets
            ' oVynuteneMnozstvoA, and after the card's prices load, the line price becomes 2.50.
            oCenaAVyplnena = If(ParagonPolozka?.SkladKarta Is Nothing OrElse ParagonPolozka.SkladKarta.Oid = pDotykKartaOid, Not pbSpinEditPolozkaCena.ReadOnly AndAlso DataSpolFun.MaHodnotu(pbSpinEditPolozkaCena.EditValue), False)
            If oCenaAVyplnena Then
                oCenaAD = Convert.ToDecimal(pbSpinEditPolozkaCena.EditValue)
                oVynuteneMnozstvoA = oCenaAD <> 0
            End If
        End If

        BeziVyhladavanie = True

        If DataSpolFun.MaHodnotu(pbButtonEditVyhladat.EditValue) Then
            CMAT = pbButtonEditVyhladat.EditValue.ToString()
        End If

        Sklad = DirectCast(pbGridLookUpEditXnoSklad.EditValue, tSklad)

        If Not VynutenyGetCmat Then

            ' When the search text is taken as a piece count for the next item, no card is looked
            ' up: the open line is dropped and a fresh one is started.
            If SpracovanyPocetKusovNasledujucejPolozky(CMAT) Then
                PolozkaZrusit() : PolozkaNova(Nothing) : FocusNaVyhladanie() : Return
            End If

            ' In Duty mode a scanned ticket can replace the item search. A non-zero CenovaHladina
            ' on the ticket reprices every line and keeps that level switched on.
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Duty Then
                If LetenkaScan(CMAT) Then
                    If Paragon.Letenka.CenovaHladina <> 0 Then
                        PolozkyZmenaCenyVsetky(Paragon.Letenka.CenovaHladina, True)
                    End If
                    PolozkaZrusit() : PolozkaNova(Nothing)
                    ZobrazSumaCelkom() : FocusNaVyhladanie() : Return
                End If
            End If

            ' After the call, the code reads these locals as the lookup's results: the search
            ' mode, the card, any customer card, an alternate unit, the exact-match flag and the
            ' forced quantities.
            If pDotykKartaOid.IsEmpty Then
                If pKartaOid.IsEmpty Then
                    oKartaNajdena = VratKarta(nAkoHladat, oKartaVyhladana,
                                               oZakaznickaKarta,
                                               oInyCmat,
                                               oKartaVyhladanaPresne, oVynuteneMnozstvoB, oVynuteneMnozstvoC, Sklad, CMAT, True)
                Else
                    oKartaNajdena = VratKartaPriamo(nAkoHladat, oKartaVyhladana,
                                               oZakaznickaKarta,
                                               oInyCmat,
                                               oKartaVyhladanaPresne, oVynuteneMnozstvoB, pKartaOid)
                End If
            Else
                oKartaDotyk = VratKartaDotyk(nAkoHladat, oKartaVyhladana,
                                           oZakaznickaKarta, oInyCmat,
                                           oKartaVyhladanaPresne,
                                           oVynuteneMnozstvoB, pDotykKartaOid)
            End If

            ' A customer card only attaches to the receipt, and a non-zero oVynuteneMnozstvoC sets
            ' the receipt-wide individual discount. Both end the search without filling an item
            ' line.
            If oKartaNajdena Or oKartaDotyk Then
                If oKartaVyhladana IsNot Nothing Then Karta = oKartaVyhladana
                If oZakaznickaKarta IsNot Nothing Then
                    ZakaznickaKartaPrirad(oZakaznickaKarta) : PolozkaZrusit() : PolozkaNova(Nothing) : ZobrazSumaCelkom() : FocusNaVyhladanie()
                    Exit Sub
                End If
                If oVynuteneMnozstvoC <> 0 Then
                    Paragon.ZlavaIndividualnaPerc = oVynuteneMnozstvoC : PolozkaZrusit() : PolozkaNova(Nothing) : ZobrazSumaCelkom() : FocusNaVyhladanie()
                    Exit Sub
                End If
            End If

        End If

        ' GetCmat
        If Karta Is Nothing And oKartaVyhladanaPresne Then
            ' An exact-match search that found nothing stops here, without falling back to the
            ' VratKartaGetCmat selection.
            PolozkaZrusit() : PolozkaNova(Nothing) : FocusNaVyhladanie() : Return
        End If

        If Karta Is Nothing Then
            Karta = VratKartaGetCmat(Sklad, CMAT, pModifikator, Nothing)
            If Karta Is Nothing Then FocusNaVyhladanie() : Exit Sub
        End If

        ' When variants are shown as summary cards, a Sumarny card must be swapped for a concrete
        ' variant. Cancelling the variant dialog aborts the search.
        If AplikaciaDataEcoSun.DajViditelnost("FenrevelModulyVarianty") AndAlso AplikaciaDataEcoSun.Nastavenia.GlobalOasis.VariantyTypZobrazenia = eVariantyTypZobrazenia.Sumarne Then

            Karta = PonukniVariantySumarnejKarty(Karta)
            If Karta Is Nothing Then
                FocusNaVyhladanie() : Exit Sub
            End If
        End If

        ' Ak sa zmenil optional lock field tak potom znova nacitat kartu
        Using uow = New UnitOfWorkEcoSun(AplikaciaDataEcoSun)

            ' Reads the catalog's current OptimisticLockField from the database in a separate unit
            ' of work. If it differs from the loaded object's value, the card is deep-reloaded so
            ' the prices and units read below are current. The reload is skipped unless exactly
            ' one row comes back and both values are non-null.
            Dim view_kmj = New XpViewSun(uow, GetType(tKatalog), String.Empty, CriteriaOperator.Parse($"{NameOf(tKatalog.Oid)} = ?", Karta.Katalog.Oid))
            view_kmj.Properties.Add(New ViewProperty("KatalogOLF", SortDirection.None, "[OptimisticLockField]", False, True))

            If view_kmj.Count = 1 AndAlso view_kmj(0)("KatalogOLF") IsNot Nothing AndAlso Karta.Katalog.GetMemberValue("OptimisticLockField") IsNot Nothing Then
                If Not view_kmj(0)("KatalogOLF").Equals(Karta.Katalog.GetMemberValue("OptimisticLockField")) Then
                    Karta.DeepReload(False)
                End If
            End If

        End Using

        ' poznamenat aky je sklad pre spracovanie zaznamu spotrebnej ceniek
        Paragon.CenyNaKarte.OidSkladu = Karta.Sklad.Oid
        Paragon.CenyNaKarte.SkladNeviazany = Karta.Sklad.Neviazany

        ' The unit list must be bound before the loop further down, which reads this same
        ' DataSource back to find the MJPV.
        pbLookUpEditPolozkaMJ.Properties.DataSource = VratMJ(Karta)

        ParagonPolozka.SkladKarta = Karta
        ParagonPolozka.CisloPolozky = Karta.Katalog.Cislo
        ParagonPolozka.NazovPolozky = Karta.Katalog.NazovAleboVariantNazov

        ' Unit precedence is the alternate unit returned by the lookup, then the catalog's
        ' VydajovaMJ, then the first entry of VydajoveMJAll. When VydajoveMJAll is empty, MJ is
        ' not set here.
        If Karta.Katalog.VydajoveMJAll.Count > 0 Then
            If oInyCmat?.MJ Is Nothing Then
                If Karta.Katalog.VydajovaMJ?.MJ Is Nothing Then
                    ParagonPolozka.MJ = Karta.Katalog.VydajoveMJAll(0).MJ
                Else
                    ParagonPolozka.MJ = Karta.Katalog.VydajovaMJ.MJ
                End If
            Else
                ParagonPolozka.MJ = oInyCmat.MJ
            End If
        End If

        ParagonPolozka.DphSadzba = Karta.DajDphSadzba()
        ' For a non-VAT payer the card's rate is replaced by a 0 % rate. The cached rate
        ' collection is tried first, then a query on Uow. If neither has one, DphSadzba ends up
        ' Nothing.
        If AplikaciaDataEcoSun.Nastavenia.Global.NeplatcaDPH Then
            ParagonPolozka.DphSadzba = xpcDphSadzby.FirstOrDefault(Function(d) d.Percento = 0)
            If ParagonPolozka.DphSadzba Is Nothing Then
                ParagonPolozka.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", 0D))
            End If
        End If

        ' A zero value means no quantity was given. The lookup's quantity overrides the card's
        ' manual one, so a card quantity of 3 and a looked-up 5 give Vydaj = 5.
        If Karta.RucneZadaneMnozstvo <> 0 Then
            ParagonPolozka.Vydaj = Karta.RucneZadaneMnozstvo
        End If
        If oVynuteneMnozstvoB <> 0 Then
            ParagonPolozka.Vydaj = oVynuteneMnozstvoB
        End If

        ' Prices are loaded only after the card, unit, VAT rate and quantity are in place.
        ParagonPolozka.NastavPredajneNakupneCeny(ParagonPolozka.SkladKarta, ParagonPolozka.Katalog)

        ' Picks the list entry whose unit Oid equals the unit selected in the editor. If nothing
        ' matches, or the editor is empty, MJPV is left as it was.
        For Each oMjPV As MJPVforList In DirectCast(pbLookUpEditPolozkaMJ.Properties.DataSource, List(Of MJPVforList))
            If DataSpolFun.MaHodnotu(pbLookUpEditPolozkaMJ.EditValue) Then
                If DirectCast(pbLookUpEditPolozkaMJ.EditValue, tMJ).Oid = oMjPV.MJ?.Oid Then
                    ParagonPolozka.MJPV = oMjPV.MJpv
                    Exit For
                End If
            End If
        Next

        ' The unit-price reset and recalculation run only when the line already belongs to a
        ' document.
        If ParagonPolozka.DokladFenrevelShop IsNot Nothing Then
            ParagonPolozka.ResetCenaMJ() : ParagonPolozka.PrepocetMJ(True)
        End If

        AktualizujMJ()

        ' A price typed before a touch overrides the loaded price. ZadavatCenuBezDPH decides
        ' whether it is taken as the net or the gross price.
        If oVynuteneMnozstvoA Then
            If AplikaciaDataEcoSun.Nastavenia.PocitacShop.ZadavatCenuBezDPH Then
                ParagonPolozka.CenaBezDph = oCenaAD
            Else
                ParagonPolozka.CenaDph = oCenaAD
            End If
        End If

        ' oCenaAVyplnena is reused here with a new meaning: the search mode reads a quantity and
        ' the lookup supplied one. oKartaEAN starts True and becomes False in those modes when
        ' CMAT is a valid EAN or a quantity was supplied. Both values feed VratBolRiadenyFocus.
        oCenaAVyplnena = (nAkoHladat = tNastaveniaShopUzivatel.eAkoHladat.NacitatPocetKusov Or nAkoHladat = tNastaveniaShopUzivatel.eAkoHladat.VydajovyPocetKusov) And oVynuteneMnozstvoB <> 0
        oKartaEAN = True

        If nAkoHladat = tNastaveniaShopUzivatel.eAkoHladat.NacitatPocetKusov Or nAkoHladat = tNastaveniaShopUzivatel.eAkoHladat.VydajovyPocetKusov Then
            If Retazce.JePlatnyEAN(CMAT) Then oKartaEAN = False
            If oCenaAVyplnena Then oKartaEAN = False
        End If
        Dim oBolRiadeny = VratBolRiadenyFocus(Karta, oCenaAVyplnena, oKartaEAN)

        ' A touch-card line is always saved at once. Otherwise the line is saved only in the two
        ' quantity modes, and only when VratBolRiadenyFocus returned False. In every other case
        ' the line stays open for editing.
        If oKartaDotyk Then
            PolozkaDataUlozit()
        Else
            If nAkoHladat = tNastaveniaShopUzivatel.eAkoHladat.NacitatPocetKusov Or nAkoHladat = tNastaveniaShopUzivatel.eAkoHladat.VydajovyPocetKusov Or oKartaDotyk Then
                If oBolRiadeny = False Then
                    PolozkaDataUlozit()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns the catalog's issue units, except for the catalog number ".", which gets every tMJ
    ''' ordered by Kod so any unit can be chosen.
    ''' </summary>
    Private Function VratMJ(pKarta As tKarta) As List(Of MJPVforList)
        Dim oMjDTO As List(Of MJPVforList) = pKarta.Katalog.VydajoveMJAll
        If String.IsNullOrEmpty(pKarta?.Katalog?.Cislo) Then Return oMjDTO
        If pKarta.Katalog.Cislo <> "." Then Return oMjDTO

        oMjDTO = VrajMJ_Bodkova(pKarta)
        Return oMjDTO
    End Function

    Private Function VrajMJ_Bodkova(pKarta As tKarta) As List(Of MJPVforList)

        Dim oMjDTO As New List(Of MJPVforList)
        ' The query runs in the card's own Uow, so the units belong to the same session as the
        ' card they are assigned with.
        Dim oMjCol As List(Of tMJ) = (From mj As tMJ In New XPQuery(Of tMJ)(CType(pKarta, XpoEcoSun).Uow) Order By mj.Kod Select mj).ToList

        For Each oMJ As tMJ In oMjCol
            oMjDTO.Add(New MJPVforList() With {.MJ = oMJ})
        Next
        Return oMjDTO

    End Function

    ''' <summary>
    ''' VratKartaGetCmat fills ListKarta with every chosen card. An empty list changes nothing.
    ''' Otherwise the open line is dropped, each card is added as its own line, and the total is
    ''' recomputed once at the end.
    ''' </summary>
    Private Sub PolozkaVyhladatMulti()
        Dim CMAT = pbButtonEditVyhladat.EditValue.ToString()
        Dim Sklad = DirectCast(pbGridLookUpEditXnoSklad.EditValue, tSklad)
        Dim ListKarta As List(Of tKarta) = New List(Of tKarta)
        Dim Karta = VratKartaGetCmat(Sklad, CMAT, GridKarta.eKlavesModifikator.Ziadny, ListKarta)

        If ListKarta.Count = 0 Then
            Exit Sub
        End If
        PolozkaZrusit()
        For Each Kar As tKarta In ListKarta
            PolozkaDataPridatMulti(Kar)
        Next

        ZobrazSumaCelkom()
    End Sub

#End Region

    ''' <summary>
    ''' In Novy mode the unsaved line is deleted and removed from the receipt. In Oprava mode its
    ''' changes are reverted. Both modes then switch to Prezeranie. In any other mode only the flag
    ''' is cleared and the editors are unbound.
    ''' </summary>
    Private Sub PolozkaZrusit()

        PrebiehaDovolEditovatCenuADajNaNuFocusAkStorno = False
        OdBinduj()

        Select Case OknoMod
            Case eOknoMod.Novy

                ParagonPolozka.Delete()
                Paragon.Polozky.Remove(ParagonPolozka)
                AnimaciaGrid.KoniecAnimacie()
                OknoMod = eOknoMod.Prezeranie
            Case eOknoMod.Oprava
                ParagonPolozka.ResetModifications()
                AnimaciaGrid.KoniecAnimacie()
                OknoMod = eOknoMod.Prezeranie
        End Select
    End Sub

    ''' <summary>
    ''' Sends the line's name, quantity and gross price to the fiscal device's display.
    ''' </summary>
    Private Sub PolozkaZobrazLCD(Polozka As tParagonPol)

        Fiscal.DisplayPolozka(Polozka.NazovPolozky, Polozka.Vydaj, Polozka.CenaDph)
    End Sub

    ''' <summary>
    ''' The target is the selected rows, or the focused row when none are selected. Answering Yes
    ''' widens it to every receipt line. The question uses the plural wording when more than one
    ''' line was collected.
    ''' </summary>
    Private Sub PolozkyZmenaCenyOtazka(pAkaCena As eCenoveHladiny, pPonechatPrepnutie As Boolean)

        Dim oParagonPolozka As tParagonPol
        Dim oParagonPolozky As New List(Of tParagonPol)
        Dim aSelectedRow() As Integer = pbGridViewPolozky.GetSelectedRows()

        If aSelectedRow.Count = 0 Then
            oParagonPolozka = TryCast(pbGridViewPolozky.GetFocusedRow, tParagonPol)
            If oParagonPolozka IsNot Nothing Then oParagonPolozky.Add(oParagonPolozka)
        Else
            For Each Riadok In pbGridViewPolozky.GetSelectedRows()
                oParagonPolozka = TryCast(pbGridViewPolozky.GetRow(Riadok), tParagonPol)
                If oParagonPolozka IsNot Nothing Then oParagonPolozky.Add(oParagonPolozka)
            Next
        End If

        If Info.Yn($"Zmeniť cenovú hladinu na všetkých položkách, alebo len na {If(oParagonPolozky.Count > 1, "označených", "aktuálnej")}?") Then
            oParagonPolozky.Clear()
            oParagonPolozky.AddRange(Paragon.Polozky.OfType(Of tParagonPol))
        End If

        PolozkyZmenaCenyCore(oParagonPolozky, pAkaCena, pPonechatPrepnutie)
    End Sub

    Private Sub PolozkyZmenaCenyVsetky(pAkaCena As eCenoveHladiny, pPonechatPrepnutie As Boolean)

        PolozkyZmenaCenyCore(Paragon.Polozky.OfType(Of tParagonPol)().ToList(), pAkaCena, pPonechatPrepnutie)
    End Sub

    ''' <summary>
    ''' Lines with no card, or with an individual or quantity discount already applied, keep their
    ''' prices, and only Normalna and PredavkaDiskContaLPPrevaz lines are repriced. VsetkySklady is
    ''' forced to True while pricing. With pPonechatPrepnutie the new level stays in CenyNaKarte and
    ''' is recorded on the receipt. Otherwise the saved VsetkySklady and CenovaHladina are restored.
    ''' </summary>
    Private Sub PolozkyZmenaCenyCore(pPolozkyNaPrecenenie As List(Of tParagonPol), pAkaCena As eCenoveHladiny, pPonechatPrepnutie As Boolean)

        Dim oVsetkySklady As Boolean = Paragon.CenyNaKarte.VsetkySklady
        Dim oCenovaHladina As eCenoveHladiny = Paragon.CenyNaKarte.CenovaHladina

        Paragon.CenyNaKarte.VsetkySklady = True

        For Each oParagonPol As tParagonPol In pPolozkyNaPrecenenie

            If oParagonPol.SkladKarta Is Nothing Then Continue For

            If PolozkaZlavaIndividualnaUplatnena(oParagonPol) Or PolozkaZlavaMnozstevnaUplatnena(oParagonPol) Then Continue For

            If oParagonPol.TypPolozky = tParagonPol.eTypPolozky.Normalna Or oParagonPol.TypPolozky = tParagonPol.eTypPolozky.PredavkaDiskContaLPPrevaz Then

                Paragon.CenyNaKarte.CenovaHladina = pAkaCena
                ' Nákupná_cena loads purchase prices; every other level loads sale prices under
                ' the level just set in CenyNaKarte.
                If pAkaCena = eCenoveHladiny.Nákupná_cena Then
                    oParagonPol.NastavNakupneCeny(oParagonPol.SkladKarta)
                Else
                    oParagonPol.NastavPredajneCeny(oParagonPol.SkladKarta)
                End If
            End If
        Next

        If pPonechatPrepnutie Then
            Paragon.PrepnutaCenovaHladina = pAkaCena
        Else
            Paragon.CenyNaKarte.VsetkySklady = oVsetkySklady : Paragon.CenyNaKarte.CenovaHladina = oCenovaHladina
        End If

        ZobrazSumaCelkom()
    End Sub

#Region "Sumarna karta"

    ''' <summary>
    ''' Any card that is not of type Sumarny is returned unchanged. For a Sumarny card, the variant
    ''' chosen in the dialog is loaded by Oid into the form's Uow. Cancelling returns Nothing, which
    ''' PolozkaVyhladat treats as an abort.
    ''' </summary>
    Private Function PonukniVariantySumarnejKarty(pKarta As tKarta) As tKarta

        Dim oVariantyKarta As tKarta = Nothing

        If pKarta Is Nothing Then Return Nothing
        If pKarta.Katalog.VariantTyp <> tKatalog.eVariantTyp.Sumarny Then Return pKarta

        Dim formParams = New GridFormParametre() With {.RezimFormu = eFormRezim.Vyber, .PanelRezim = ePanelRezim.Preview,
            .PomocnyObjekt = pKarta}
        Dim oVariantKartaGrid = New GridVyberKartaVariant(AplikaciaWin, formParams)
        If oVariantKartaGrid.ShowDialog = DialogResult.OK Then
            oVariantyKarta = Uow.FindObjectByOid(Of tKarta)(oVariantKartaGrid.PanelGridKartaVariant.VybranyObject.Oid, False)
        End If

        Return oVariantyKarta
    End Function

#End Region

#Region "Udalosti Load, Shown, FormClosed, FormClosing"

    ''' <summary>
    ''' Initialisation is skipped in the designer. The remaining steps run in this order on every
    ''' real load.
    ''' </summary>
    Private Sub EditShopPredaj_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Return
        AnimaciaInicializacia()
        DataInicializacia()
        LayoutGridViewNacitaj()
        VahyInicializacia()
        BlocekZodpovednyPridat()
        InitNakupyShop()
    End Sub
    ''' <summary>
    ''' Runs the design setup after Load, once the form is visible.
    ''' </summary>
    Private Sub EditShopPredaj_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not Systemove.IsDesignMode Then DesignInicializacia()
    End Sub

    ''' <summary>
    ''' After closing, clears the terminal-close flag, remembers the warehouse, refreshes the parent
    ''' panel's grid if one is set, and disposes the scale.
    ''' </summary>
    Private Sub EditShopPredaj_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Paragon.PriUzatvariPokracovatUzatvorenimBezTerminalu = False
        ZapamatatSklad()
        If Panel IsNot Nothing Then Panel.RefreshGrid()
        If Vaha IsNot Nothing Then Vaha.Dispose()
    End Sub

    ''' <summary>
    ''' OknoKoniecOtazka decides whether the form may close. The animation stop and the layout save
    ''' happen only when it does, and otherwise the close is cancelled.
    ''' </summary>
    Private Sub EditShopPredaj_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim oUzavriet As Boolean = OknoKoniecOtazka()
        If oUzavriet Then
            AnimaciaGrid.KoniecAnimacie()
            LayoutGridViewUloz()
        End If
        e.Cancel = Not oUzavriet
    End Sub

    ''' <summary>
    ''' Sets _OknoPovolitZatvorenie before calling Close, so the flag is already set when
    ''' FormClosing runs.
    ''' </summary>
    Private Sub CloseBezOtazky()
        _OknoPovolitZatvorenie = True
        Close()
    End Sub

#End Region

End Class
End Namespace
