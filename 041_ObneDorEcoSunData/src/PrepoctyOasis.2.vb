' Builds outgoing invoices inside a unit of work that the caller passes in. GenerovanieUP works
' from the program records of a generator document and creates one invoice per organization, with
' one line per stock card. GenerovanieFaZoZmluv hands contract-based invoicing to
' GenerovanieFaZoZmluvCore. Both methods first store the given unit of work in the shared
' uowPrepocet field and report progress through the Priebeh event. Both return a StringBuilder of
' messages for the caller.
Imports DevExpress.Xpo
Imports Newtonsoft.Json
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraRichEdit
Imports ObneDor.Fw.Base
Imports System.Net.Http
Imports System.Net.Http.Json
Imports System.Text.Json
Imports System.Text.Json.Serialization
Imports DevExpress.Xpo.DB

Partial Public Class PrepoctyOasis
Implements IDisposable


#Region "Fakturovanie"
    ''' <summary>
    ''' Generovanie faktúr pre UP
    ''' </summary>
    ''' <param name="uow">Session pre generovanie</param>
    ''' <param name="GeneratorUP">Dokument s evidenciou programov</param>
    ''' <returns>textová informácia o generovaní</returns>
    ''' <remarks>do textovej informácie sa generujú informácie o chýbajúcich údajoch pre UP</remarks>
    Public Function GenerovanieUP(uow As UnitOfWorkEcoSun, GeneratorUP As tEswGeneratorUP) As System.Text.StringBuilder
        ' Later steps and the helper methods read uowPrepocet, so it must be set before anything
        ' else runs.
        Me.uowPrepocet = uow


        ' Collects the missing-data report, which is returned to the caller.
        Dim sb As New System.Text.StringBuilder


        'odchytenie nespracovanych programov
        Dim ChybajuceUdaje = GeneratorUP.Programy.Where(Function(p) (p.KartaUpOid = System.Guid.Empty) Or (p.CenaUP = 0) And (p.Stav <> EnumStavEvidovanySW.Faktura)) _
                .Select(Function(p) p).ToList


        ' Each faulty record gives one report line, for example "Chýba karta pre UP, CenaUP=0 -
        ' 01.02.2023 org, group name".
        If ChybajuceUdaje.Count > 0 Then
            sb.AppendLine("Chýbajúce údaje pre UP: ")

            For Each chybny In ChybajuceUdaje

                Dim pom As String = ""
                If chybny.KartaUpOid = Guid.Empty Then
                    sb.Append("Chýba karta pre UP")
                    pom = ", "
                End If
                If chybny.CenaUP = 0 Then sb.Append($"{pom}CenaUP=0")
                sb.Append($" - {chybny.DatumNadobudnutia.ToString("dd.MM.yyyy")} {chybny.Organizacia.Nazov}, {chybny.SkupinaSW.Nazov} {chybny.Nazov} ")
                sb.AppendLine()
            Next

            ' Outside developer mode, any missing data stops the run here, so no invoices are
            ' created and only the report comes back.
            If Not (Systemove.VyvojarskyMod) Then Return sb
        End If

        ' The own organization is loaded only so its VAT ID can be copied onto each invoice as
        ' VlastneICDPH.
        Dim Firma As tOrganizacia = uowPrepocet.GetObjectByOid(Of tOrganizacia)(oAplikaciaData.Nastavenia.Global.VlastnaOrganizacia)

        ' Looks up the tHS record whose Cislo is "01". If none exists, the invoices get Nothing as
        ' HS.
        Dim HS As tHS = uowPrepocet.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)} = ?", "01"))

        Dim dokladFV As tDokladVE = Nothing
        Dim polozkaFS As tPolFS = Nothing


        RaiseEvent Priebeh("Generovanie UP", "Príprava údajov", "1", -1, False, False)


        ' Because the anonymous-type members are marked Key, grouping compares card oid and
        ' organization by value. Three records for card A and org X with prices 100, 50 and 50
        ' give one entry with SumaUP 200.
        Dim UniqueFaktury = GeneratorUP.Programy.GroupBy(Function(p) New With {Key p.KartaUpOid, Key p.Organizacia},
                                                          Function(p) p,
                                                          Function(a, b) New With {a.KartaUpOid, a.Organizacia, .g = b}) _
                                                .Select(Function(a) New With {a.KartaUpOid, a.Organizacia, .SumaUP = a.g.Sum(Function(x) x.CenaUP), .SumKusy = a.g.Sum(Function(x) x.Pocet)}).ToList


        ' Rolls the card-level totals up per organization and sorts them by name, so invoices are
        ' created in alphabetical order of customer.
        Dim GroupByOrganizacia = UniqueFaktury.GroupBy(Function(h) New With {Key h.Organizacia, Key h.Organizacia.Nazov},
                                                       Function(h) h,
                                                       Function(a, b) New With {a.Organizacia, a.Nazov, .g = b}) _
                                              .Select(Function(a) New With {a.Organizacia, .SumaUP = a.g.Sum(Function(x) x.SumaUP)}) _
                                              .OrderBy(Function(x) x.Organizacia.Nazov).ToList

        RaiseEvent Priebeh("Generovanie faktúr", "", UniqueFaktury.Count.ToString, -10, True, False)

        Dim indexOrganizacia As Integer = 0
        For Each GroupOrg In GroupByOrganizacia
            ' Organizations whose total is zero get no invoice.
            If GroupOrg.SumaUP = 0 Then Continue For


            ' The cancel flag is reset here so the next run starts clean. Invoices committed in
            ' earlier iterations stay saved.
            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False : Exit For
            End If

            indexOrganizacia += 1
            RaiseEvent Priebeh($"{indexOrganizacia}/{GroupByOrganizacia.Count} Faktúra na {GroupOrg.Organizacia.Nazov}", "", "", indexOrganizacia, True, False)

            dokladFV = New tDokladVE(uowPrepocet)

            dokladFV.Typ = GeneratorUP.TypDokladu
            dokladFV.Organizacia = GroupOrg.Organizacia
            dokladFV.FakturacnaAdresa = GroupOrg.Organizacia.FakturacnaAdresa
            ' The delivery address falls back to the billing address when the organization has no
            ' postal address.
            If GroupOrg.Organizacia.PostovaAdresa Is Nothing Then
                dokladFV.AdresaDorucenia = GroupOrg.Organizacia.FakturacnaAdresa
            Else
                dokladFV.AdresaDorucenia = GroupOrg.Organizacia.PostovaAdresa
            End If
            dokladFV.VlastnyBU = dokladFV.Typ.VlastnyBU

            dokladFV.BankovyUcet = GroupOrg.Organizacia.HlavnyUcet
            dokladFV.ICDPH = GroupOrg.Organizacia.ICDPH
            dokladFV.VlastneICDPH = Firma.ICDPH

            dokladFV.FA = True
            dokladFV.DL = True
            dokladFV.Datum = GeneratorUP.DatumVystavenia
            dokladFV.DatumDanPln = GeneratorUP.DatumVystavenia
            dokladFV.DatumV = GeneratorUP.DatumVystavenia
            dokladFV.DatumSplatnosti = GeneratorUP.Splatnost
            dokladFV.HS = HS
            dokladFV.OznacX = "X"

            dokladFV.GeneratorFaOid = GeneratorUP.Oid

            ' Uses reference equality (Is) on the organization. This matches because both
            ' groupings hold the same session objects from GeneratorUP.Programy.
            For Each GroupKartaUpOid In UniqueFaktury.Where(Function(p) p.Organizacia Is GroupOrg.Organizacia)
                polozkaFS = New tPolFS(uowPrepocet)

                polozkaFS.DokladFS = dokladFV
                polozkaFS.SkladKarta = uowPrepocet.GetObjectByKey(Of tKartaSkladova)(GroupKartaUpOid.KartaUpOid)
                ' When the card oid resolves to no stock card, the line only gets a name that
                ' carries the oid. Price, quantity and VAT rate are left unset.
                If polozkaFS.SkladKarta Is Nothing Then
                    polozkaFS.Nazov = $"Neexistuje skladová karta {GroupKartaUpOid.KartaUpOid.ToString}"
                Else
                    polozkaFS.Katalog = polozkaFS.SkladKarta.Katalog
                    polozkaFS.MJ = polozkaFS.Katalog.MJ

                    ' For catalogs whose name contains "taxis" (any case), the total is split into
                    ' a unit price. For example, SumaUP 300 with SumKusy 3 gives price 100 and
                    ' quantity 3. Other catalogs bill the whole sum as one unit.
                    If polozkaFS.Katalog.Nazov.ToLower.Contains("taxis") Then
                        polozkaFS.CenaBezDph = GroupKartaUpOid.SumaUP / GroupKartaUpOid.SumKusy
                        polozkaFS.Vydaj = GroupKartaUpOid.SumKusy
                        polozkaFS.Vydaj_mj = GroupKartaUpOid.SumKusy

                    Else
                        polozkaFS.CenaBezDph = GroupKartaUpOid.SumaUP
                        polozkaFS.Vydaj = 1
                        polozkaFS.Vydaj_mj = 1
                    End If


                    polozkaFS.DphSadzba = polozkaFS.Katalog.DphSadzba


                    ' Not applies to the whole comparison, so this keeps this organization's
                    ' programs for this card whose state is Faktura. It then counts them per
                    ' program name.
                    Dim GroupByProgram = GeneratorUP.Programy.Where(Function(p) Not p.Stav <> EnumStavEvidovanySW.Faktura And p.Organizacia Is GroupOrg.Organizacia And p.KartaUpOid = GroupKartaUpOid.KartaUpOid).GroupBy(Function(p) p.Nazov, Function(p) p,
                                                                                                                                                  Function(a, b) New With {.Nazov = a, .pocet = b.Count}).ToList

                    Dim Programy As New System.Text.StringBuilder

                    For Each p In GroupByProgram
                        ' One occurrence adds "Name, " and several add "3x Name, ".
                        If p.pocet = 1 Then
                            Programy.Append($"{p.Nazov}, ")
                        ElseIf p.pocet > 1 Then
                            Programy.AppendFormat("{0}x {1}, ", p.pocet, p.Nazov)
                        End If
                    Next

                    ' Removes the trailing comma and wraps the list in parentheses, for example
                    ' "(Word, 2x Excel)".
                    Dim zoznamProgramov As String = $"({Programy.ToString.Trim.TrimEnd(New Char() {","c})})"

                    polozkaFS.Poznamka = Retazce.Text2Rtf(zoznamProgramov)
                    ' Wraps the list in an RTF header with code page 1250 and a small Tahoma font,
                    ' so the note shows as formatted text.
                    polozkaFS.Poznamka = String.Format("{0}{1}{2}", "{\rtf1\ansi\ansicpg1250\deff0\deflang1051{\fonttbl{\f0\fnil\fcharset238 Tahoma;}}\viewkind4\uc1\pard\f0\fs14 ", zoznamProgramov, "\fs17\par}")
                End If

            Next

            ' Linking the invoice to the generator and committing per organization saves each
            ' invoice before the next one is built.
            GeneratorUP.Faktury.Add(dokladFV) 'vytvorenie väzby medzi novovytvorenými dokladmi a generátorom UP
            uowPrepocet.CommitChanges()

        Next


        ' The final commit also disposes the unit of work that the caller supplied, so the caller
        ' must not reuse it after this method returns.
        If uowPrepocet IsNot Nothing Then
            uowPrepocet.CommitChanges()
            uowPrepocet.Dispose()
        End If

        RaiseEvent Priebeh("", "", "", -3, False, False)

        Return sb
    End Function

    ''' <summary>
    ''' Generovanie faktúr zo zmluvy
    ''' </summary>
    ''' <param name="zoznam">zoznam zmluv, pre ktoré sa generuje</param>
    ''' <param name="datum">dátum, k ktorému sa generuje položka</param>
    ''' <param name="datumVystavenia">datum vystavenia faktúr</param>
    Public Function GenerovanieFaZoZmluv(zoznam As List(Of tZmluva), datum As DateTime, datumVystavenia As DateTime, zoskupit As Boolean, GenerovatAjDL As Boolean, FV As List(Of tDokladVE), uow As UnitOfWorkEcoSun) As System.Text.StringBuilder


        ' GenerovanieFaZoZmluvCore relies on uowPrepocet, so the session is stored before the
        ' call.
        Me.uowPrepocet = uow

        Dim sbError As New System.Text.StringBuilder

        RaiseEvent Priebeh("Generovanie faktúr", "Príprava údajov", "1", -1, False, False)
        ' Sets up the progress display using the number of contracts.
        RaiseEvent Priebeh("Generovanie faktúr", "", zoznam.Count.ToString, -10, True, False)
        ' The core routine appends its problems to sbError, which is returned unchanged as the
        ' result.
        GenerovanieFaZoZmluvCore(zoznam, datum, datumVystavenia, False, GenerovatAjDL, FV, sbError)
        RaiseEvent Priebeh("", "", "", -3, False, False)

        Return sbError
    End Function


#End Region

#Region "support class"


#End Region


End Class
