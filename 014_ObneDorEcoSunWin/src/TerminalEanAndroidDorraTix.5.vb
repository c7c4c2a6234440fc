' Imports documents from an Android terminal and exports code lists to it, starting both from a
' file-monitor event. A new file triggers a full document import and, if enabled in the computer's
' settings, a full code-list export; each run is logged and the active window refreshed. Shop
' documents become receipts with their items, merged per article when accumulation is on. Lookup
' helpers map movement kinds and optional-field slots to configured algorithms, and find document
' types, storage positions and catalog codes. A nested base class parses partner and movement
' codes from terminal rows. Option Compare Text makes string comparisons case-insensitive,
' including the unit-code match in the receipt import.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Info
Imports System.IO

Partial Public Class TerminalEanAndroidDorraTix
    Inherits TerminalEanAutomat

#Region " Obecné deklarácie "

#Region " Implementácia Import <-> Export, Do "

    ''' <summary>
    ''' Runs on each new file the monitor reports. The import always runs first and the export only
    ''' when the automatic-export setting is on. The BeziImport and BeziExport flags skip a run
    ''' while the same kind of run is still active, so overlapping events do not start a second
    ''' import or export. _DatumDoklad is stamped before the import so the import has a document
    ''' time. The active MDI child is refreshed after both runs.
    ''' </summary>
    Private Sub Monitor_SuborVznikol(ByVal Subor As System.IO.FileInfo) Handles Monitor.SuborVznikol
        If BeziImport = False Then
            BeziImport = True
            Dim dvsImport As New List(Of ListRiadok)
            _DatumDoklad = Now
            Dim a As Boolean = ImportDokladyVsetko(dvsImport)
            ZapisLog("Automatický import dokladov", dvsImport, a)
            BeziImport = False
        End If
        If ADE.Nastavenia.Pocitac.AndroidDorraTixAutomatikaExport = True Then
            If BeziExport = False Then
                BeziExport = True
                Dim dvsExport As New List(Of ListRiadok)
                Dim a As Boolean = ExportKartyVsetko(Guid.Empty, dvsExport)
                ZapisLog("Automatický export číselníkov", dvsExport, a)
                BeziExport = False
            End If
        End If
        If AplikaciaWin.MainForm IsNot Nothing Then
            AplikaciaWin.MainForm.RefreshActiveMdiChild()
        End If
    End Sub

#End Region

#End Region

#Region " Import Dokladov "

    ''' <summary>
    ''' Looks up the storage position by name in the caller's unit of work. If it is missing, it is
    ''' created and committed in a separate unit of work, so the caller's pending changes are not
    ''' committed with it. It is then fetched again through pUow, so the returned object belongs to
    ''' the caller's session. The result can still be Nothing if the second lookup finds nothing.
    ''' </summary>
    Private Function SpracujPolozkaVPNovaZmenaSkladovaPoziciaMultiPozicia(ByVal pUow As UnitOfWorkEcoSun,
                                                                          ByVal pSkladovaPozicia As String) As tSkladovaPozicia
        Dim polozkaSklPoz As tSkladovaPozicia
        polozkaSklPoz = pUow.FindObject(Of tSkladovaPozicia)(CriteriaOperator.Parse($"{NameOf(tSkladovaPozicia.Nazov)} = ?", pSkladovaPozicia))
        If polozkaSklPoz Is Nothing Then
            Using novyUow As New UnitOfWorkEcoSun(ADE)
                polozkaSklPoz = New tSkladovaPozicia(novyUow)
                polozkaSklPoz.Nazov = pSkladovaPozicia
                novyUow.CommitChanges()
            End Using
            polozkaSklPoz = pUow.FindObject(Of tSkladovaPozicia)(CriteriaOperator.Parse($"{NameOf(tSkladovaPozicia.Nazov)} = ?", pSkladovaPozicia))
        End If
        Return polozkaSklPoz
    End Function

    ''' <summary>
    ''' Writes the code only when the item has a stock card with a catalog and that catalog's JKPOV
    ''' is still empty, so an existing value is never overwritten. The catalog is reloaded by Oid in
    ''' its own unit of work and committed at once, independently of the item's session.
    ''' </summary>
    Private Sub SpracujPolozkaVPNoveZmenaJKPOV(ByVal pPolozka As tPol,
                                               ByVal pJKPOV As String)
        If pPolozka.SkladKarta Is Nothing OrElse pPolozka.SkladKarta.Katalog Is Nothing Then
            Exit Sub
        End If
        If pPolozka.SkladKarta.Katalog.JKPOV.IsNotEmpty Then
            Exit Sub
        End If
        Dim katalog As tKatalog
        ' Disposed in the Finally block whether or not the commit throws.
        Dim Uow As New UnitOfWorkEcoSun(ADE)
        Try
            katalog = Uow.FindObjectByOid(Of tKatalog)(pPolozka.SkladKarta.Katalog.Oid)
            If katalog IsNot Nothing Then
                katalog.JKPOV = pJKPOV
                Uow.CommitChanges()
            End If
        Finally
            If Uow IsNot Nothing Then Uow.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Maps the movement kind and header optional-field slot (1 or 2) to the algorithm set in the
    ''' computer's settings. Any other kind, such as transfer or dispatch, or any other slot number,
    ''' reaches End Function and returns the enum's default value.
    ''' </summary>
    Private Function VratAlgoritmusVPH(ByVal pDruhPohybu As clsRiadok.eDruhPohybu,
                                       ByVal pKtoreVP As Integer) As tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePoleHlavicka
        Select Case pDruhPohybu
            Case clsRiadok.eDruhPohybu.Vydaj
                Select Case pKtoreVP
                    Case 1 : Return ADE.Nastavenia.Pocitac.AndroidDorratixVPH1Vydaj
                    Case 2 : Return ADE.Nastavenia.Pocitac.AndroidDorratixVPH2Vydaj
                End Select
            Case clsRiadok.eDruhPohybu.Prijem
                Select Case pKtoreVP
                    Case 1 : Return ADE.Nastavenia.Pocitac.AndroidDorratixVPH1Prijem
                    Case 2 : Return ADE.Nastavenia.Pocitac.AndroidDorratixVPH2Prijem
                End Select
            Case clsRiadok.eDruhPohybu.Objednavka
                Select Case pKtoreVP
                    Case 1 : Return ADE.Nastavenia.Pocitac.AndroidDorratixVPH1ObjD
                    Case 2 : Return ADE.Nastavenia.Pocitac.AndroidDorratixVPH2ObjD
                End Select
            Case clsRiadok.eDruhPohybu.Inventura
                Select Case pKtoreVP
                    Case 1 : Return ADE.Nastavenia.Pocitac.AndroidDorratixVPH1Inv
                    Case 2 : Return ADE.Nastavenia.Pocitac.AndroidDorratixVPH2Inv
                End Select
        End Select
    End Function

    ''' <summary>
    ''' Same mapping as VratAlgoritmusVPH, but for item optional fields with slots 1 to 3. Unmatched
    ''' combinations return the enum's default value.
    ''' </summary>
    Private Function VratAlgoritmusVPP(ByVal pDruhPohybu As clsRiadok.eDruhPohybu,
                                       ByVal pKtoreVP As Integer) As tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka
        Select Case pDruhPohybu
            Case clsRiadok.eDruhPohybu.Vydaj
                Select Case pKtoreVP
                    Case 1 : Return ADE.Nastavenia.Pocitac.AndroidDorratixVPP1Vydaj
                    Case 2 : Return ADE.Nastavenia.Pocitac.AndroidDorratixVPP2Vydaj
                    Case 3 : Return ADE.Nastavenia.Pocitac.AndroidDorratixVPP3Vydaj
                End Select
            Case clsRiadok.eDruhPohybu.Prijem
                Select Case pKtoreVP
                    Case 1 : Return ADE.Nastavenia.Pocitac.AndroidDorratixVPP1Prijem
                    Case 2 : Return ADE.Nastavenia.Pocitac.AndroidDorratixVPP2Prijem
                    Case 3 : Return ADE.Nastavenia.Pocitac.AndroidDorratixVPP3Prijem
                End Select
            Case clsRiadok.eDruhPohybu.Objednavka
                Select Case pKtoreVP
                    Case 1 : Return ADE.Nastavenia.Pocitac.AndroidDorratixVPP1ObjD
                    Case 2 : Return ADE.Nastavenia.Pocitac.AndroidDorratixVPP2ObjD
                    Case 3 : Return ADE.Nastavenia.Pocitac.AndroidDorratixVPP3ObjD
                End Select
            Case clsRiadok.eDruhPohybu.Inventura
                Select Case pKtoreVP
                    Case 1 : Return ADE.Nastavenia.Pocitac.AndroidDorratixVPP1Inv
                    Case 2 : Return ADE.Nastavenia.Pocitac.AndroidDorratixVPP2Inv
                    Case 3 : Return ADE.Nastavenia.Pocitac.AndroidDorratixVPP3Inv
                End Select
        End Select
    End Function

    ''' <summary>
    ''' An explicit movement Oid takes precedence; only when it is empty is the type looked up by
    ''' the default code. Either lookup may return Nothing, which is passed back unchanged.
    ''' </summary>
    Private Function VratTypDokladu(ByVal pDefaultKodPohybu As String,
                                    ByVal pOidPohybu As Nullable(Of Guid),
                                    ByVal pUow As UnitOfWorkEcoSun) As tDokladTyp
        Dim dtyp As tDokladTyp
        If pOidPohybu.IsNotEmpty = True Then
            dtyp = pUow.FindObjectByOid(Of tDokladTyp)(pOidPohybu.Value, False)
        Else
            dtyp = pUow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", pDefaultKodPohybu))
        End If
        Return dtyp
    End Function

    ''' <summary>
    ''' Builds one receipt from all rows of a shop document, adds its items, recalculates and
    ''' validates it, then commits pUow. Messages go into pChyby. The result is True only when
    ''' pChyby holds no critical entry, which also counts critical entries the caller added before
    ''' this call.
    ''' </summary>
    Private Function ImportDoklady_Doklad_Shop(ByRef pChyby As List(Of ListRiadok),
                                               ByVal pRiadky As List(Of clsRiadokVystupny),
                                               ByVal pUow As UnitOfWorkEcoSun,
                                               ByVal pDokladTypVolitelnePole As tDorraTixTypDokladu) As Boolean
        ' Counts every row looped over, including rows skipped for a missing warehouse or card, so
        ' it can exceed the final item count.
        Dim polIdx As Integer = 0
        Dim vyrob As Object = Nothing
        Dim paragon As tParagon = Nothing
        Dim paragonPol As tParagonPol = Nothing
        Dim sklad As tSklad
        Dim zk As tZakaznickaKarta
        Dim mnozstvo As Decimal
        Dim RiadokPrefix As New ListRiadok
        ' When the document type is marked as shop, its TypDokladu becomes the receipt identifier.
        ' Otherwise the identifier comes from the customer card, and a missing card aborts the
        ' import.
        Dim jePrefixovat As Boolean = True
        Dim prefix As String = String.Empty
        Dim mjpv As tMjPV              ' Merná jednotka pomocného výpočtu.

        Dim riadok As clsRiadokVystupny = Nothing
        If pRiadky IsNot Nothing AndAlso pRiadky.Count > 0 Then
            riadok = pRiadky(0)
        End If
        If riadok Is Nothing Then
            pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Critical,
                            .Text = "Doklad nemá žiadne riadky!"})
            Return False
        End If
        If pDokladTypVolitelnePole IsNot Nothing AndAlso pDokladTypVolitelnePole.JeSHOP Then
            prefix = pDokladTypVolitelnePole.TypDokladu
            jePrefixovat = False
        End If

        ' The first row's warehouse sets the price context of the whole receipt; each row looks up
        ' its own warehouse again inside the loop.
        sklad = pUow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?", riadok.Sklad))
        ' The customer card is resolved from the first row only and may be Nothing when the shop
        ' type supplies the prefix; the receipt then has no card.
        zk = pUow.FindObject(Of tZakaznickaKarta)(CriteriaOperator.Parse($"{NameOf(tZakaznickaKarta.Oid)} = ?", riadok.PartnerOid))

        If jePrefixovat Then
            If zk IsNot Nothing Then
                prefix = zk.OsobaOrganizacia
            Else
                pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Critical,
                                                .Text = $"Nie je možné nájsť zákaznícku kartu s Oid: ""{riadok.PartnerOid}""!"})
                Return False
            End If
        End If

        paragon = New tParagon(pUow)
        paragon.Oid = Guid.NewGuid
        paragon.ZakaznickaKarta = zk
        paragon.Identifikator = prefix
        paragon.TypHlavicky = tParagon.eTypHlavicky.Normalna
        paragon.Povod = tParagon.ePovod.Shop
        paragon.Datum = Now
        paragon.DKP = String.Empty
        paragon.Stav = String.Empty
        paragon.EfoxID = String.Empty
        paragon.TaxisID = String.Empty
        paragon.CisloDokladu = 0
        paragon.CisloUzavierky = 0
        paragon.ZlavaPolozkou = ADE.Nastavenia.GlobalShop.ZlavaIndividualnaPolozkou

        ' Keeps the item collection ordered by Poradie, which the accumulation lookup and the
        ' recalculation iterate over.
        paragon.Polozky.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty(NameOf(tParagonPol.Poradie), DevExpress.Xpo.DB.SortingDirection.Ascending))
        ' Priradim cennu triedu
        paragon.CenyNaKarte = New CenyNaKarte(True)
        paragon.CenyNaKarte.SkladNeviazany = sklad.Neviazany
        paragon.CenyNaKarte.VsetkySklady = True
        ' Price fields must be prepared in this unit of work before NastavCenyNaKarte applies the
        ' configured price.
        paragon.CenyNaKarte.PripravPoliaPreCenuKarty(pUow)
        paragon.NastavCenyNaKarte(ADE.Nastavenia.Pocitac.AndroidDorraTixCena)

        For Each riadokLoop In pRiadky
            polIdx += 1

            ' A missing warehouse or stock card adds a critical entry but does not stop the loop.
            ' The remaining items can still be validated and committed, while the function returns
            ' False.
            sklad = paragon.Uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?", riadokLoop.Sklad))
            If sklad Is Nothing Then
                pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Critical,
                                                .Text = $"Nenájdený sklad ""{riadokLoop.Sklad}""!"})
            Else
                Dim skladKarta As tKarta = paragon.Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"({NameOf(tKarta.Sklad)} = ?) And ({NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ?)",
                                                                    sklad.Oid,
                                                                    riadokLoop.Cislo))
                If skladKarta Is Nothing Then
                    pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Critical,
                                                .Text = $"Nenájdená skladová karta, sklad: ""{riadokLoop.Sklad}"", číslo: ""{riadokLoop.Cislo}""!"})
                Else
                    ' Picks the alternate unit whose code equals the row's unit, compared
                    ' case-insensitively under Option Compare Text; Nothing when no unit matches.
                    mjpv = (From x In skladKarta.Katalog.VsetkyMJ
                            Where x.MJ IsNot Nothing AndAlso x.MJ.Kod = riadokLoop.MJ
                            Select x).FirstOrDefault
                    mnozstvo = riadokLoop.Mnozstvo
                    ' With accumulation and accumulation of other units both on, the quantity is
                    ' converted to the base unit and the unit is cleared, so the row can merge
                    ' into an existing item. Example: rows of 2 packs and 5 base units of one
                    ' article, with the pack converting to some multiple, give one item holding
                    ' the converted sum.
                    If mjpv IsNot Nothing AndAlso
                        ADE.Nastavenia.Pocitac.AndroidDorraTixKumulovat = True AndAlso
                        ADE.Nastavenia.Pocitac.AndroidDorraTixKumulovatDalsieMJ = True Then
                        mnozstvo = mjpv.PrepocitajMJ(riadokLoop.Mnozstvo)
                        mjpv = Nothing
                    End If

                    paragonPol = Nothing
                    ' Merging happens only in the base unit: with accumulation on and no unit
                    ' kept, an existing item with the same catalog number is reused. Example: rows
                    ' of 5 and 3 base units of one article give one item with Vydaj 8.
                    If ADE.Nastavenia.Pocitac.AndroidDorraTixKumulovat AndAlso mjpv Is Nothing Then
                        ' Ideme kumulovat v PV bez PH
                        paragonPol = (From pol As tParagonPol In paragon.Polozky.OfType(Of tParagonPol)()
                                      Where pol.Cislo = skladKarta.Katalog.Cislo
                                      Select pol).FirstOrDefault
                    End If
                    If paragonPol Is Nothing Then
                        paragonPol = New tParagonPol(pUow)
                    End If
                    paragonPol.Paragon = paragon
                    paragonPol.TypPolozky = tParagonPol.eTypPolozky.Normalna
                    ' Also reassigned when an existing item is reused, so a merged item takes the
                    ' current item count as its position.
                    paragonPol.Poradie = paragon.Polozky.Count
                    paragonPol.SkladKarta = skladKarta
                    paragonPol.Cislo = skladKarta.Katalog.Cislo
                    paragonPol.Nazov = skladKarta.Katalog.NazovAleboVariantNazov
                    paragonPol.CisloPolozky = paragonPol.Cislo
                    paragonPol.NazovPolozky = skladKarta.Katalog.NazovAleboVariantNazov
                    paragonPol.DphSadzba = skladKarta.DajDphSadzba
                    paragonPol.MJ = skladKarta.Katalog.MJ
                    ' Added rather than assigned, so a reused item accumulates the quantities of
                    ' all merged rows.
                    paragonPol.Vydaj += mnozstvo
                    paragonPol.Vydaj_mj = paragonPol.Vydaj

                    ' Ide sa automaticky robit prapocet PV/PH, keby bola nastavena na MJ1 zmenim na balenie/PV.
                    If mjpv IsNot Nothing Then
                        paragonPol.MJPV = mjpv
                        paragonPol.MJ = mjpv.MJ
                        If paragonPol.MJPV IsNot Nothing Then
                            paragonPol.MJ = paragonPol.MJPV.MJ
                            paragonPol.Balenie += riadokLoop.Mnozstvo
                            paragonPol.PrepocetMJ()
                        End If
                    End If
                End If
            End If
        Next
        ' Totals are recalculated over all items before validation, so the check sees final
        ' amounts.
        paragon.Prepocet()

        ' On a failed check nothing is committed; the new receipt stays in pUow, which the caller
        ' owns.
        If paragon.Validacia = False Then
            pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Critical,
                           .Text = $"Validácia bločku zlyhala!"})
            If paragon.ValidacnaSprava.IsNotEmpty Then
                ' Splitting on both CR and LF yields empty pieces between the two characters,
                ' which is why empty parts are skipped.
                For Each s In paragon.ValidacnaSprava.Split(vbCrLf.ToCharArray)
                    If s.IsNotEmpty Then
                        pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Critical,
                           .Text = $" - {s}"})
                    End If
                Next
            End If
            Return False
        End If
        Dim jeProblemSaUlozenim As String = String.Empty
        ' A commit exception is caught and its message kept, so a failed save becomes two critical
        ' entries instead of an exception to the caller.
        Try
            pUow.CommitChanges()
        Catch ex As Exception
            jeProblemSaUlozenim = ex.Message
        End Try

        If jeProblemSaUlozenim.IsEmpty Then
            ' The Poznamka field carries the receipt's type name, and the text compares rows
            ' processed with items created, which can differ after merging or skipped rows.
            pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Information,
                                            .Text = $"Bloček sa uložil, počet spracovaných položiek: {polIdx}, počet položiek bločku: {paragon.Polozky.Count}.",
                                            .Poznamka = paragon.GetType.ToString})
        Else
            pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Critical,
                                            .Text = $"Uloženie bločku zlyhalo!"})
            pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Critical,
                                            .Text = jeProblemSaUlozenim})
        End If
        Return pChyby.Where(Function(x) x.Typ = DXErrorProvider.ErrorType.Critical).Count = 0
    End Function

#End Region

#Region " Enumerácie "

    ''' <summary>
    ''' Abstract base for terminal rows. Its shared helpers turn the raw partner identifier and
    ''' movement code into enums, with Nedefinovany for any unrecognised input.
    ''' </summary>
    Private MustInherit Class clsRiadok

        Protected Sub New()

        End Sub

        Public Enum eTypPartnera
            Nedefinovany
            Organizacia
            ZakaznickaKarta
            Pripad
            ''' <summary>
            ''' Explicit value 99 keeps this member apart from the sequential partner types.
            ''' </summary>
            Nepotrebny = 99
        End Enum

        ''' <summary>
        ''' Accepts only strings of exactly 39 characters containing exactly one bar. The part
        ''' before the bar selects the type. Example: a two-character prefix, the bar and 36 further
        ''' characters make 39; with prefix "ZK" the result is ZakaznickaKarta. Prefixes outside the
        ''' listed cases fall through to Nedefinovany.
        ''' </summary>
        Protected Shared Function VratTypPartnera(ByVal pId As String) As eTypPartnera
            Dim TypPartnera As eTypPartnera = eTypPartnera.Nedefinovany
            If pId.IsEmpty = True Then
                Return eTypPartnera.Nedefinovany
            End If
            If pId.Length <> 39 Then
                Return eTypPartnera.Nedefinovany
            End If
            If pId.Split("|".ToCharArray).Count <> 2 Then
                Return eTypPartnera.Nedefinovany
            End If
            Select Case pId.Split("|".ToCharArray)(0)
                Case "OR"
                    TypPartnera = eTypPartnera.Organizacia
                Case "ZK"
                    TypPartnera = eTypPartnera.ZakaznickaKarta
                Case "P0", "P1", "P2", "P3", "P4", "P5"
                    TypPartnera = eTypPartnera.Pripad
                Case "--"
                    TypPartnera = eTypPartnera.Nepotrebny
            End Select
            Return TypPartnera
        End Function

        ''' <summary>
        ''' Values match the single-digit codes read by VratDruhPohybu, so "3" maps to Inventura =
        ''' 3.
        ''' </summary>
        Public Enum eDruhPohybu
            Nedefinovany = 0
            Prijem = 1
            Vydaj = 2
            Inventura = 3
            Prevodka = 4
            Objednavka = 5
            Expedicia = 6
        End Enum

        ''' <summary>
        ''' Only a single character "1" to "6" gives a movement kind. Empty strings, longer strings
        ''' and any other character give Nedefinovany.
        ''' </summary>
        Protected Shared Function VratDruhPohybu(ByVal pDruh As String) As eDruhPohybu
            Dim Pohyb As eDruhPohybu = eDruhPohybu.Nedefinovany
            If pDruh.IsEmpty = True Then
                Return eDruhPohybu.Nedefinovany
            End If
            If pDruh.Length <> 1 Then
                Return eDruhPohybu.Nedefinovany
            End If
            Select Case pDruh
                Case "1"
                    Pohyb = eDruhPohybu.Prijem
                Case "2"
                    Pohyb = eDruhPohybu.Vydaj
                Case "3"
                    Pohyb = eDruhPohybu.Inventura
                Case "4"
                    Pohyb = eDruhPohybu.Prevodka
                Case "5"
                    Pohyb = eDruhPohybu.Objednavka
                Case "6"
                    Pohyb = eDruhPohybu.Expedicia
            End Select
            Return Pohyb
        End Function

    End Class

#End Region

#Region " AplikaciaWin "

    ''' <summary>
    ''' Returns True when the computer's AndroidDorraTix setting is on. Otherwise the function ends
    ''' without a Return and yields the Boolean default False.
    ''' </summary>
    Public Shared Function VratJeZapnuty(ByVal pADE As AplikaciaDataEcosun) As Boolean
        If pADE.Nastavenia.Pocitac.AndroidDorraTixZapnuty = True Then
            Return True
        End If
    End Function

#End Region

End Class
