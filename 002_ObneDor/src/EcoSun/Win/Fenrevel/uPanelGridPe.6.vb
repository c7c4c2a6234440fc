' Builds delimited text records from invoice data: R01 header and partner lines, and R02 item, VAT
' and rounding lines. Each function starts from its record tag and appends every field with the
' given separator in front of it, so a field's position in the string is its meaning and no field
' may be added or dropped in one branch only. The functions share no state: each reads only its
' argument and returns one line. Amounts use a fixed number of decimals with any comma replaced by
' a dot. Option Compare Text makes every string "=" in this file case-insensitive.
Option Compare Text

Imports DevExpress.BarCodes
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Classes
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridPe
    Inherits uPanelGrid

    ''' <summary>
    ''' Builds one R02 line for a VAT amount. The account depends on the rate type and level, and
    ''' the special symbol and document type depend on whether the document is a credit note. Its
    ''' fields come in the same order as in VratOmega_R02EUDPol.
    ''' </summary>
    Private Function VratOmega_R02EUDDph(ByVal PolKontDph As tDph,
                                             oddelovac As String) As String
        Dim vraciaFunc As String = "R02"
        vraciaFunc &= oddelovac & "0" 'ProduktVerzia
        ' Each branch of this If writes exactly four account fields, so later fields stay in place
        ' whether or not an account is set.
        If PolKontDph.DphSadzba.TypDph = eDphTyp.Základná Then
            If PolKontDph.DphPlnenie.UcetDphZakladna IsNot Nothing Then
                vraciaFunc &= oddelovac & PolKontDph.DphPlnenie.UcetDphZakladna.Syntetika.Ucet 'Ucet
                ' The analytic part is the account number after its first three characters. For
                ' example, "343100" gives "100", while a number of three characters or fewer gives
                ' an empty field.
                vraciaFunc &= oddelovac &
                              If(PolKontDph.DphPlnenie.UcetDphZakladna.Ucet.Length > 3,
                                 PolKontDph.DphPlnenie.UcetDphZakladna.Ucet.Substring(3, PolKontDph.DphPlnenie.UcetDphZakladna.Ucet.Length - 3),
                                 "") 'ucet analytika
                vraciaFunc &= oddelovac & "" 'ucetStredisko
                vraciaFunc &= oddelovac & "" 'ucetZakazka
            Else
                vraciaFunc &= oddelovac & "" 'ucetSyntetika
                vraciaFunc &= oddelovac & "" 'ucetAnalitika
                vraciaFunc &= oddelovac & "" 'ucetStredisko
                vraciaFunc &= oddelovac & "" 'ucetZakazka
            End If
        ElseIf PolKontDph.DphSadzba.TypDph = eDphTyp.Znížená Then
            ' Stays Nothing when the level is neither Prvá nor Druhá, so that case writes four
            ' empty account fields.
            Dim UcetNeprazdny As tUcetAnalytika = Nothing
            Select Case PolKontDph.DphSadzba.Uroven
                Case eDphUroven.Prvá
                    UcetNeprazdny = PolKontDph.DphPlnenie.UcetDphZnizena
                Case eDphUroven.Druhá
                    UcetNeprazdny = PolKontDph.DphPlnenie.UcetDphDruhaZnizena
            End Select
            If UcetNeprazdny IsNot Nothing Then
                vraciaFunc &= oddelovac & UcetNeprazdny.Syntetika.Ucet 'Ucet
                vraciaFunc &= oddelovac & If(UcetNeprazdny.Ucet.Length > 3, UcetNeprazdny.Ucet.Substring(3, UcetNeprazdny.Ucet.Length - 3), "") 'ucet analytika
                vraciaFunc &= oddelovac & "" 'ucetStredisko
                vraciaFunc &= oddelovac & "" 'ucetZakazka
            Else
                vraciaFunc &= oddelovac & "" 'ucetSyntetika
                vraciaFunc &= oddelovac & "" 'ucetAnalitika
                vraciaFunc &= oddelovac & "" 'ucetStredisko
                vraciaFunc &= oddelovac & "" 'ucetZakazka
            End If
        Else
            vraciaFunc &= oddelovac & "" 'ucetSyntetika
            vraciaFunc &= oddelovac & "" 'ucetAnalitika
            vraciaFunc &= oddelovac & "" 'ucetStredisko
            vraciaFunc &= oddelovac & "" 'ucetZakazka
        End If

        ' The same VAT amount goes into both the MD and the Dal field. The "0.0000" format has no
        ' group separator, so Replace changes only a culture's decimal comma: 12,5 becomes
        ' "12.5000".
        vraciaFunc &= oddelovac & PolKontDph.Dph.ToString("0.0000").Replace(",", ".") 'SumaMD
        vraciaFunc &= oddelovac & PolKontDph.Dph.ToString("0.0000").Replace(",", ".") 'SumaDal
        vraciaFunc &= oddelovac & "" 'zaplatene

        ' For credit notes, any reduced rate gets "2506" whatever its level. Other invoices tell
        ' the two reduced levels apart ("18A" and "18aA").
        If PolKontDph.DokladFS.Dobropis Then
            If PolKontDph.DphSadzba.TypDph = eDphTyp.Základná Then
                vraciaFunc &= oddelovac & "2508"
            ElseIf PolKontDph.DphSadzba.TypDph = eDphTyp.Znížená Then
                vraciaFunc &= oddelovac & "2506"
            Else
                vraciaFunc &= oddelovac & "" 'specSymbol
            End If
        Else
            If PolKontDph.DphSadzba.TypDph = eDphTyp.Základná Then
                vraciaFunc &= oddelovac & "19bA"
            ElseIf PolKontDph.DphSadzba.TypDph = eDphTyp.Znížená And PolKontDph.DphSadzba.Uroven = eDphUroven.Prvá Then
                vraciaFunc &= oddelovac & "18A"
            ElseIf PolKontDph.DphSadzba.TypDph = eDphTyp.Znížená And PolKontDph.DphSadzba.Uroven = eDphUroven.Druhá Then
                vraciaFunc &= oddelovac & "18aA"
            Else
                vraciaFunc &= oddelovac & "" 'specSymbol
            End If
        End If

        vraciaFunc &= oddelovac & "" 'VS
        vraciaFunc &= oddelovac & "" 'SS

        ' Four fixed "X"/"(Nedefinovane)" pairs written the same way on every R02 line of this
        ' kind.
        vraciaFunc &= oddelovac & "X"
        vraciaFunc &= oddelovac & "(Nedefinovane)"
        vraciaFunc &= oddelovac & "X"
        vraciaFunc &= oddelovac & "(Nedefinovane)"
        vraciaFunc &= oddelovac & "X"
        vraciaFunc &= oddelovac & "(Nedefinovane)"
        vraciaFunc &= oddelovac & "X"
        vraciaFunc &= oddelovac & "(Nedefinovane)"

        vraciaFunc &= oddelovac & "" 'banka
        vraciaFunc &= oddelovac & "" 'VSN
        vraciaFunc &= oddelovac & "" 'SSN
        vraciaFunc &= oddelovac & "" 'KSN
        vraciaFunc &= oddelovac & "" 'typDoklad

        ' The document type is "C2" for a credit note and "B2" otherwise, and an empty dphNaVstup
        ' field follows in both cases.
        If PolKontDph.DokladFS.Dobropis Then
            vraciaFunc &= oddelovac & "C2"
            vraciaFunc &= oddelovac & "" 'dphNaVstup
        Else
            vraciaFunc &= oddelovac & "B2"
            vraciaFunc &= oddelovac & "" 'dphNaVstup
        End If

        vraciaFunc &= oddelovac & "" 'popisMD
        vraciaFunc &= oddelovac & "" 'popisDal
        ' Closes the line with a zero quantity and a final "0", the same trailing fields that
        ' VratOmega_R02EUDPol writes when an item has no customs code.
        vraciaFunc &= oddelovac & "0.0000"
        vraciaFunc &= oddelovac & "0"

        Return vraciaFunc
    End Function

    ''' <summary>
    ''' Builds one R02 line for an invoice item: its account, net amounts, a special symbol chosen
    ''' from the movement code and VAT rate, the document type and, for some items, the customs code
    ''' and quantity.
    ''' </summary>
    Private Function VratOmega_R02EUDPol(ByVal PolKontFS As tPolFS,
                                             oddelovac As String) As String
        Dim vraciaFunc As String = "R02"
        vraciaFunc &= oddelovac & "0" 'ProduktVerzia
        If PolKontFS.UcetFaPol IsNot Nothing Then
            vraciaFunc &= oddelovac & PolKontFS.UcetFaPol.Syntetika.Ucet 'Ucet
            vraciaFunc &= oddelovac & If(PolKontFS.UcetFaPol.Ucet.Length > 3, PolKontFS.UcetFaPol.Ucet.Substring(3, PolKontFS.UcetFaPol.Ucet.Length - 3), "") 'ucet analytika
            vraciaFunc &= oddelovac & "" 'ucetStredisko
            vraciaFunc &= oddelovac & "" 'ucetZakazka
        Else
            vraciaFunc &= oddelovac & "" 'ucetSyntetika
            vraciaFunc &= oddelovac & "" 'ucetAnalitika
            vraciaFunc &= oddelovac & "" 'ucetStredisko
            vraciaFunc &= oddelovac & "" 'ucetZakazka
        End If
        ' The MD amount is always the net total.
        vraciaFunc &= oddelovac & PolKontFS.SpoluBezDPH.ToString("0.0000").Replace(",", ".") 'SumaMD
        ' The Dal amount uses CmSpoluBezDPH unless it is zero, in which case it falls back to
        ' SpoluBezDPH. With SpoluBezDPH 100 and CmSpoluBezDPH 0 it writes "100.0000", and with
        ' CmSpoluBezDPH 3.5 it writes "3.5000".
        vraciaFunc &= oddelovac & If(
            PolKontFS.CmSpoluBezDPH = 0,
            PolKontFS.SpoluBezDPH,
            PolKontFS.CmSpoluBezDPH
        ).ToString("0.0000").Replace(",", ".") 'suma dal
        ' The zaplatene position carries the item name here, not a payment value.
        vraciaFunc &= oddelovac & PolKontFS.Nazov 'zaplatene

        ' Movement codes 115, 116 and 117 always get symbol "14", ahead of any VAT rate check, so
        ' an item with no rate still gets a symbol.
        If PolKontFS.DokladFS.Typ.TypPohybu.Kod = 115 Or
           PolKontFS.DokladFS.Typ.TypPohybu.Kod = 116 Or
            PolKontFS.DokladFS.Typ.TypPohybu.Kod = 117 Then
            vraciaFunc &= oddelovac & "14"
        Else
            ' With no VAT rate (and a code other than 115 to 117), the symbol field is left empty.
            If PolKontFS.DphSadzba IsNot Nothing Then
                ' Credit notes use numeric symbols, and any rate type other than Základná or
                ' Znížená falls to "V".
                If PolKontFS.DokladFS.Dobropis Then
                    If PolKontFS.DphSadzba.TypDph = eDphTyp.Základná Then
                        vraciaFunc &= oddelovac & "2403"
                    ElseIf PolKontFS.DphSadzba.TypDph = eDphTyp.Znížená Then
                        vraciaFunc &= oddelovac & "2401"
                    Else
                        vraciaFunc &= oddelovac & "V"
                    End If
                Else
                    ' Other invoices tell the two reduced levels apart ("A" and "aA"). A reduced
                    ' rate at any other level falls to "V".
                    If PolKontFS.DphSadzba.TypDph = eDphTyp.Základná Then
                        vraciaFunc &= oddelovac & "bA"
                    ElseIf PolKontFS.DphSadzba.TypDph = eDphTyp.Znížená And PolKontFS.DphSadzba.Uroven = eDphUroven.Prvá Then
                        vraciaFunc &= oddelovac & "A"
                    ElseIf PolKontFS.DphSadzba.TypDph = eDphTyp.Znížená And PolKontFS.DphSadzba.Uroven = eDphUroven.Druhá Then
                        vraciaFunc &= oddelovac & "aA"
                    Else
                        vraciaFunc &= oddelovac & "V"
                    End If
                End If
            Else
                vraciaFunc &= oddelovac & "" 'specSymbol
            End If
        End If


        vraciaFunc &= oddelovac & "" 'VS
        vraciaFunc &= oddelovac & "" 'SS

        vraciaFunc &= oddelovac & "X"
        vraciaFunc &= oddelovac & "(Nedefinovane)"
        vraciaFunc &= oddelovac & "X"
        vraciaFunc &= oddelovac & "(Nedefinovane)"
        vraciaFunc &= oddelovac & "X"
        vraciaFunc &= oddelovac & "(Nedefinovane)"
        vraciaFunc &= oddelovac & "X"
        vraciaFunc &= oddelovac & "(Nedefinovane)"

        vraciaFunc &= oddelovac & "" 'banka
        vraciaFunc &= oddelovac & "" 'VSN
        vraciaFunc &= oddelovac & "" 'SSN
        vraciaFunc &= oddelovac & "" 'KSN
        vraciaFunc &= oddelovac & "" 'typDoklad

        ' Code 116 counts as an ordinary document here and gets "C2" or "B2" by the credit-note
        ' flag, although the symbol step above groups it with 115 and 117.
        If PolKontFS.DokladFS.Typ.TypPohybu.Kod <> 117 And PolKontFS.DokladFS.Typ.TypPohybu.Kod <> 115 Then 'typ dokladu
            If PolKontFS.DokladFS.Dobropis Then
                vraciaFunc &= oddelovac & "C2"
            Else
                vraciaFunc &= oddelovac & "B2"
            End If
        Else
            ' Code 115 gives "B1" and code 117 gives "X".
            If PolKontFS.DokladFS.Typ.TypPohybu.Kod = 115 Then
                vraciaFunc &= oddelovac & "B1"
            Else
                vraciaFunc &= oddelovac & "X"
            End If
        End If

        vraciaFunc &= oddelovac & "" 'dphNaVstup
        ' The customs fields are filled only when the item has a stock card whose catalogue entry
        ' has a tariff record. Otherwise empty descriptions and a zero quantity keep the field
        ' count the same.
        If (PolKontFS.SkladKarta IsNot Nothing AndAlso PolKontFS.SkladKarta.Katalog.ColnySadzobnik IsNot Nothing) Then
            ' Under Option Compare Text the "N03" check is case-insensitive, so "n03" matches as
            ' well.
            If PolKontFS.SkladKarta.Katalog.ColnySadzobnik.Komodita Or PolKontFS.DphPlnenie.Kod = "N03" Then
                vraciaFunc &= oddelovac & If(PolKontFS.SkladKarta IsNot Nothing,
                If(PolKontFS.SkladKarta.Katalog.ColnySadzobnik IsNot Nothing, PolKontFS.SkladKarta.Katalog.ColnySadzobnik.Kod, ""),
                "") 'popisMD 
                vraciaFunc &= oddelovac & "ks" 'popisDal
                ' The quantity is Prijem plus Vydaj with four decimals. For example, 2 received
                ' and 0 issued gives "2.0000".
                vraciaFunc &= oddelovac & (PolKontFS.Prijem + PolKontFS.Vydaj).ToString("0.0000").Replace(",", ".")
            Else
                vraciaFunc &= oddelovac & "" 'popisMD
                vraciaFunc &= oddelovac & "" 'popisDal
                vraciaFunc &= oddelovac & "0.0000"
            End If
        Else
            vraciaFunc &= oddelovac & "" 'popisMD
            vraciaFunc &= oddelovac & "" 'popisDal
            vraciaFunc &= oddelovac & "0.0000"
        End If

        vraciaFunc &= oddelovac & "0"
        Return vraciaFunc
    End Function

    ''' <summary>
    ''' Builds an R02 rounding-difference line that has no account. The amount goes only into MD,
    ''' and the symbol shows its sign.
    ''' </summary>
    Private Function VratOmega_R02EUDvyrovnanie(ByVal Vyrovnanie As Decimal,
                                             oddelovac As String) As String
        Dim vraciaFunc As String = "R02"
        vraciaFunc &= oddelovac & "0" 'ProduktVerzia
        vraciaFunc &= oddelovac & "" 'ucetSyntetika
        vraciaFunc &= oddelovac & "" 'ucetAnalitika
        vraciaFunc &= oddelovac & "" 'ucetStredisko
        vraciaFunc &= oddelovac & "" 'ucetZakazka
        vraciaFunc &= oddelovac & Vyrovnanie.ToString("0.0000").Replace(",", ".") 'SumaMD
        vraciaFunc &= oddelovac & "" 'SumaDal
        vraciaFunc &= oddelovac & "Vyrovnanie" 'zaplatene
        ' A positive difference gives "Vk", and zero or a negative one gives "Vz". For example,
        ' 0.02 gives "Vk", while 0 and -0.01 give "Vz".
        If Vyrovnanie > 0 Then
            vraciaFunc &= oddelovac & "Vk"
        Else
            vraciaFunc &= oddelovac & "Vz"
        End If

        vraciaFunc &= oddelovac & "" 'VS
        vraciaFunc &= oddelovac & "" 'SS

        vraciaFunc &= oddelovac & "X"
        vraciaFunc &= oddelovac & "(Nedefinovane)"
        vraciaFunc &= oddelovac & "X"
        vraciaFunc &= oddelovac & "(Nedefinovane)"
        vraciaFunc &= oddelovac & "X"
        vraciaFunc &= oddelovac & "(Nedefinovane)"
        vraciaFunc &= oddelovac & "X"
        vraciaFunc &= oddelovac & "(Nedefinovane)"

        vraciaFunc &= oddelovac & "" 'banka
        vraciaFunc &= oddelovac & "" 'VSN
        vraciaFunc &= oddelovac & "" 'SSN
        vraciaFunc &= oddelovac & "" 'KSN
        vraciaFunc &= oddelovac & "" 'typDoklad

        vraciaFunc &= oddelovac & "X"
        vraciaFunc &= oddelovac & "" 'dphNaVstup

        Return vraciaFunc
    End Function

    ''' <summary>
    ''' Builds the R01 header line of an invoice: number, partner, dates, tax bases and VAT by rate,
    ''' total, and a document kind taken from the movement type.
    ''' </summary>
    Private Function VratOmega_R01FAK(ByVal Faktura As tDokladPE,
                                             oddelovac As String) As String
        Dim vraciaFunc As String = "R01"

        vraciaFunc &= oddelovac & Faktura.CisloFa.ToString() 'cislo sestupne za sebou 
        vraciaFunc &= oddelovac & Faktura.OrganizaciaNazov 'nazov firmy
        vraciaFunc &= oddelovac & Faktura.Organizacia.ICO
        ' CStr uses the current culture's date format, and removing spaces makes formats with a
        ' space after each dot compact. The output therefore changes with the machine's culture.
        vraciaFunc &= oddelovac & CStr(Faktura.DatumV.Date).Replace(" ", "") 'datum vystavenia
        vraciaFunc &= oddelovac & CStr(Faktura.DatumSplatnosti.Date).Replace(" ", "") 'datum splatnosti
        vraciaFunc &= oddelovac & CStr(Faktura.DatumDanPln.Date).Replace(" ", "") 'datum duzp

        ' For movement codes 215 and 216, the bases and VAT amounts below are written as "0.00"
        ' and PopisZaklad0 is left empty, whatever amounts the invoice holds.
        vraciaFunc &= oddelovac & If((Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216), "0.00", Faktura.ZakladZnizena.ToString("0.00").Replace(",", ".")) 'ZAKLADzaklad5
        vraciaFunc &= oddelovac & If((Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216), "0.00", Faktura.ZakladZakladna.ToString("0.00").Replace(",", ".")) 'ZAKLADzaklad19
        vraciaFunc &= oddelovac & If((Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216), "0.00", Faktura.ZakladNulova.ToString("0.00")).Replace(",", ".") 'ZAKLADsadzba0
        vraciaFunc &= oddelovac & If((Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216), "", "0.0000") 'PopisZaklad0

        ' These two values are fixed strings written the same way for every invoice.
        vraciaFunc &= oddelovac & "19" 'PopisZaklad5
        vraciaFunc &= oddelovac & "23" 'PopisZaklad19 

        vraciaFunc &= oddelovac & If((Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216), "0.00", Faktura.DphZnizena.ToString("0.00").Replace(",", ".")) 'ZAKLADdph5
        vraciaFunc &= oddelovac & If((Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216), "0.00", Faktura.DphZakladna.ToString("0.00").Replace(",", ".")) 'ZAKLADdph19

        vraciaFunc &= oddelovac & "0" 'UhradaDialky
        ' The invoice total is written here and again in the last field.
        vraciaFunc &= oddelovac & Faktura.Celkom.ToString("0.00").Replace(",", ".")  'IntensitaSkratka
        vraciaFunc &= oddelovac & "14" 'RadaCislo
        ' Movement type 200 gives "OF", or "zOF" for codes 215 and 216. Any other type gives "DF",
        ' or "zDF" for codes 115 and 116.
        vraciaFunc &= oddelovac & If(Faktura.Typ.TypPohybu.Tpoh = 200,
                                     If(Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216,
                                        "zOF",
                                        "OF"),
                                     If(Faktura.Typ.TypPohybu.Kod = 115 Or Faktura.Typ.TypPohybu.Kod = 116,
                                        "zDF",
                                        "DF")) 'BanIdf
        ' Repeats the same document-kind value in a second field.
        vraciaFunc &= oddelovac & If(Faktura.Typ.TypPohybu.Tpoh = 200,
                                     If(Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216,
                                        "zOF",
                                        "OF"),
                                     If(Faktura.Typ.TypPohybu.Kod = 115 Or Faktura.Typ.TypPohybu.Kod = 116,
                                        "zDF",
                                        "DF"))   'NepeKod
        ' These two lines add 22 separators, that is, 22 empty fields between NepeKod and the
        ' closing total.
        vraciaFunc &= oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac
        vraciaFunc &= oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac
        vraciaFunc &= oddelovac & Faktura.Celkom.ToString("0.00").Replace(",", ".") 'ZapDialky
        Return vraciaFunc
    End Function

    ''' <summary>
    ''' Builds one R02 item line for an invoice: name, quantity, unit price, a VAT code taken from
    ''' the rate percentage, stock-card and account data, and the schedule number.
    ''' </summary>
    Private Function VratOmega_R02FAK(ByVal PolozkaFS As tPolFS,
                                             oddelovac As String) As String
        Dim vraciaFunc As String = "R02"
        vraciaFunc &= oddelovac & PolozkaFS.Nazov
        ' The quantity is Prijem plus Vydaj with two decimals, while the EUD item line uses four.
        vraciaFunc &= oddelovac & (PolozkaFS.Prijem + PolozkaFS.Vydaj).ToString("0.00").Replace(",", ".") 'mnozstvo 
        vraciaFunc &= oddelovac & "kusy" 'jedn
        vraciaFunc &= oddelovac & PolozkaFS.CenaBezDph.ToString("0.00").Replace(",", ".") 'cena jedn

        ' The VAT percentage maps as 23 to "V", 19 to "N", 5 to "Y" and 0 to "0". Any other
        ' percentage, or a missing rate, gives "X".
        vraciaFunc &= oddelovac & If(PolozkaFS.DphSadzba IsNot Nothing,
                                     If(PolozkaFS.DphSadzba IsNot Nothing,
                                     If(PolozkaFS.DphSadzba.Percento = 23,
                                          "V",
                                          If(PolozkaFS.DphSadzba.Percento = 19,
                                 "N",
                                 If(PolozkaFS.DphSadzba.Percento = 5,
                                     "Y",
                                     If(PolozkaFS.DphSadzba.Percento = 0,
                                     "0",
                                     "X")))),
                                          "X"),
                                     "X") 'odbDPH

        vraciaFunc &= oddelovac & "0" 'sleva
        vraciaFunc &= oddelovac & "V" 'typPolozky
        vraciaFunc &= oddelovac & PolozkaFS.Nazov 'katKarta nazov z karty
        vraciaFunc &= oddelovac & If(PolozkaFS.SkladKarta IsNot Nothing, PolozkaFS.SkladKarta.Katalog.EAN, "") 'kod karty
        ' A fixed value written the same way for every item.
        vraciaFunc &= oddelovac & "123" 'sadzbaDPH
        vraciaFunc &= oddelovac & If(PolozkaFS.UcetFaPol IsNot Nothing, PolozkaFS.UcetFaPol.Syntetika.Ucet, "") 'ucetSyntetika
        ' Uses the same three-character split of the account number as the EUD lines. With no
        ' account, both fields are empty.
        vraciaFunc &= oddelovac & If(PolozkaFS.UcetFaPol IsNot Nothing, If(PolozkaFS.UcetFaPol.Ucet.Length > 3, PolozkaFS.UcetFaPol.Ucet.Substring(3, PolozkaFS.UcetFaPol.Ucet.Length - 3), ""), "") 'ucetAnalytika 

        vraciaFunc &= oddelovac & If(PolozkaFS.SkladKarta IsNot Nothing,
                                     If(PolozkaFS.SkladKarta.Katalog.ColnySadzobnik IsNot Nothing, PolozkaFS.SkladKarta.Katalog.ColnySadzobnik.Kod, ""),
                                     "") 'nomClen
        ' Four separators add the four empty fields named in the trailing comment.
        vraciaFunc &= oddelovac & oddelovac & oddelovac & oddelovac 'parovat, fullText, unikID, sklad
        ' The schedule number fills two fields in a row, and both are empty when the item has no
        ' schedule entry.
        vraciaFunc &= oddelovac & If(PolozkaFS.HsFaPol IsNot Nothing, PolozkaFS.HsFaPol.Cislo, "") 'harmonogram
        vraciaFunc &= oddelovac & If(PolozkaFS.HsFaPol IsNot Nothing, PolozkaFS.HsFaPol.Cislo, "") 'harmonogram cislo
        Return vraciaFunc
    End Function

    ''' <summary>
    ''' Builds the R01 partner line for the invoice's organisation: name, ID, billing address,
    ''' contacts and the VAT ID split into prefix and number.
    ''' </summary>
    Private Function VratOmega_R01PAR(ByVal Faktura As tDokladPE,
                                             oddelovac As String) As String
        Dim vraciaFunc As String = "R01"

        vraciaFunc &= oddelovac & Faktura.Organizacia.Nazov
        vraciaFunc &= oddelovac & Faktura.Organizacia.ICO
        If Faktura.Organizacia.FakturacnaAdresa IsNot Nothing Then
            ' The separator added after the street leaves an empty field next to it. The else
            ' branch writes two separators for the same pair, so both branches give six address
            ' fields.
            vraciaFunc &= oddelovac & Faktura.Organizacia.FakturacnaAdresa.UlicaPlusCislo & oddelovac
            vraciaFunc &= oddelovac & Faktura.Organizacia.FakturacnaAdresa.Mesto
            vraciaFunc &= oddelovac & Faktura.Organizacia.FakturacnaAdresa.PSC
            If Faktura.Organizacia.FakturacnaAdresa.Stat IsNot Nothing Then
                vraciaFunc &= oddelovac & Faktura.Organizacia.FakturacnaAdresa.Stat.PlnyNazov
                vraciaFunc &= oddelovac & Faktura.Organizacia.FakturacnaAdresa.Stat.Skratka2
            Else
                vraciaFunc &= oddelovac & "" 'stat
                vraciaFunc &= oddelovac & "" 'statIso
            End If
        Else
            ' Two separators stand in for the street and the empty field that follows it in the
            ' branch above.
            vraciaFunc &= oddelovac & oddelovac 'adresa
            vraciaFunc &= oddelovac & "" 'mesto
            vraciaFunc &= oddelovac & "" 'psc
            vraciaFunc &= oddelovac & "" 'stat
            vraciaFunc &= oddelovac & "" 'statIso
        End If

        ' Four empty fields follow the address, and the e-mail value comes after them.
        vraciaFunc &= oddelovac & oddelovac & oddelovac & oddelovac 'PrAdresa 4x
        If Faktura.Organizacia.Mail IsNot Nothing Then
            vraciaFunc &= oddelovac & Faktura.Organizacia.Mail.Cislo
        Else
            vraciaFunc &= oddelovac & ""
        End If
        ' After the e-mail come four empty fields, then the phone and two empty fields, then the
        ' fax and two empty fields.
        vraciaFunc &= oddelovac & oddelovac & oddelovac & oddelovac 'PrMail 4x
        If Faktura.Organizacia.Telefon IsNot Nothing Then
            vraciaFunc &= oddelovac & Faktura.Organizacia.Telefon.Cislo
        Else
            vraciaFunc &= oddelovac & ""
        End If
        vraciaFunc &= oddelovac & oddelovac 'PrTel 2x
        If Faktura.Organizacia.Fax IsNot Nothing Then
            vraciaFunc &= oddelovac & Faktura.Organizacia.Fax.Cislo
        Else
            vraciaFunc &= oddelovac & ""
        End If
        vraciaFunc &= oddelovac & oddelovac 'Pr.Fax 2x
        ' A VAT ID longer than two characters is split into its first two characters and the rest.
        ' For example, "AB123" gives "AB" and "123".
        If Faktura.Organizacia.ICDPH.IsNotEmpty Then
            ' An ID of one or two characters writes two empty fields, the same as a missing ID.
            If (Faktura.Organizacia.ICDPH.Length > 2) Then
                vraciaFunc &= oddelovac & Faktura.Organizacia.ICDPH.Substring(0, 2) 'PrDICsk
                vraciaFunc &= oddelovac & Faktura.Organizacia.ICDPH.Substring(2, Faktura.Organizacia.ICDPH.Length - 2) 'PrDIC
            Else
                vraciaFunc &= oddelovac & "" 'PrDICsk
                vraciaFunc &= oddelovac & "" 'PrDIC
            End If
        Else
            vraciaFunc &= oddelovac & "" 'PrDICsk
            vraciaFunc &= oddelovac & "" 'PrDIC
        End If
        Return vraciaFunc
    End Function

    ''' <summary>
    ''' The button click only calls OpravaVaziebObjDl and passes no event data on.
    ''' </summary>
    Private Sub BarButtonItemOpravaVaziebPolNaObj_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOpravaVaziebPolNaObj.ItemClick
        OpravaVaziebObjDl()
    End Sub
End Class
End Namespace
