' Contains two helpers for importing semicolon-separated rows. VytvorHlavickuVI finds or creates a
' document header and records in the form field opakovane whether the header already existed
' ("stary") or was created ("novy"). VytvorPolozku then reads that field as it builds one item
' from a row. To build the item it resolves the warehouse and card, then sets the unit, VAT rate,
' quantity and prices. For credit notes it flips the signs. Option Compare Text makes VB string
' comparisons, such as FakPok = "Fak", case-insensitive.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel
Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportIneCsv_Pelmevex
    Inherits ObneDor.Fw.Win.bXtraForm


#Region "Pomocné metódy"

    ''' <summary>
    ''' Returns the existing header whose Cislo equals column 0 and whose type has movement code
    ''' typKod. Otherwise it builds a new header from columns 0, 1, 2 and 11. For codes other than
    ''' 250 and 253 it shows Info.Zakaz and returns Nothing.
    ''' </summary>
    Private Function VytvorHlavickuVI(Uow As UnitOfWorkEcoSun, pSuborMeno As String, stlpce() As String, typKod As Integer) As tDokladVI
        Dim nazov As String = stlpce(0)

        ' CLng and Convert.ToInt64 throw if column 0 is not numeric. For example, "1234" with
        ' typKod 250 matches only a header numbered 1234 whose type code is 250.
        Dim doklad As tDokladVI = New XPQuery(Of tDokladVI)(Uow).Where(Function(d) d.Cislo = CLng(nazov) AndAlso d.Typ.TypPohybu.Kod = typKod).FirstOrDefault()
        If doklad Is Nothing Then
            Dim typDokladuOid As Guid

            ' Only a new header sets "novy", so item creation can tell fresh headers from ones it
            ' is appending to.
            opakovane = "novy"
            doklad = New tDokladVI(Uow)
            doklad.Oid = Guid.NewGuid()

            Dim typDoklad As tDokladTyp = Nothing
            ' The selected type is queried again inside Uow so that the assigned object belongs to
            ' this unit of work.
            Select Case typKod
                Case 250
                    typDokladuOid = CType(Me.BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
                    typDoklad = New XPQuery(Of tDokladTyp)(Uow).Where(Function(t) t.Oid = typDokladuOid).FirstOrDefault()
                Case 253
                    typDokladuOid = CType(Me.BLookUpEditTypDokladuEU.EditValue, tDokladTyp).Oid
                    typDoklad = New XPQuery(Of tDokladTyp)(Uow).Where(Function(t) t.Oid = typDokladuOid).FirstOrDefault()
                Case Else
                    Info.Zakaz("Neznámy typ dokladu VI")
                    Return Nothing
            End Select

            ' If the selected type is not found, the first type with the same movement code is
            ' used.
            If typDoklad Is Nothing Then
                typDoklad = New XPQuery(Of tDokladTyp)(Uow).Where(Function(t) t.TypPohybu.Kod = typKod).FirstOrDefault()
            End If

            doklad.Typ = typDoklad
            ' Code 253 needs both warehouses. The second warehouse is the first one that is not
            ' the header's own warehouse.
            If typKod = 253 Then
                CType(doklad, tDokladPIVI).Sklad = ParamSklad(Uow)
                CType(doklad, tDokladPIVI).Protisklad = New XPQuery(Of tSklad)(Uow).Where(Function(s) s IsNot doklad.Sklad).FirstOrDefault()
            End If

            Dim nazovOrganizacie As String = stlpce(2)
            ' Matching tries the exact name, then a lowercase comparison, and finally creates a
            ' new organization. The raw name text is also stored on the header.
            Dim org As tOrganizacia = New XPQuery(Of tOrganizacia)(Uow).Where(Function(o) o.Nazov = nazovOrganizacie).FirstOrDefault()
            If org Is Nothing Then
                org = New XPQuery(Of tOrganizacia)(Uow).Where(Function(o) o.Nazov.ToLower() = nazovOrganizacie.ToLower()).FirstOrDefault()
            End If
            If org Is Nothing Then
                org = New tOrganizacia(Uow)
                org.Nazov = nazovOrganizacie
            End If
            doklad.Organizacia = org
            doklad.OrganizaciaNazov = nazovOrganizacie

            doklad.Cislo = Convert.ToInt64(nazov)
            doklad.Datum = stlpce(1).ToDate()
            doklad.Popis = stlpce(11)
            doklad.Poznamka = ObalPoznamkuDoRtfVeci($"Import Pelmevex ({pSuborMeno})")
        Else

            opakovane = "stary"
        End If

        Return doklad
    End Function

    ''' <summary>
    ''' Column positions depend on FakPok. "Fak" reads the catalog number from column 9, quantity
    ''' from 12, net price from 14 and VAT from 15. "Pok" reads the catalog number from 4, price
    ''' with VAT from 8, quantity from 10 and note from 13. An empty catalog number becomes ".".
    ''' </summary>
    Private Function VytvorPolozku(Uow As UnitOfWorkEcoSun, pRiadok As String, OasisHlavicka As tDokladVE, FakPok As String, Optional jeDobropis As Boolean = False) As tPolFS
        Dim Polozka As tPolFS = Nothing
        '1,02 - ziskaj cislo Karty vo Fialovych stlpcoch podla toho, ako vyskladavam kody v Exceli

        Dim cislo As String = ""
        Dim KodPolozkyDode As String = ""
        If FakPok = "Fak" Then
            cislo = If(pRiadok.Split(CChar(";"))(9) <> "", pRiadok.Split(CChar(";"))(9), ".")
            ' ChrTran swaps "." for ",". For example, "12.50" becomes "12,50" before the decimal
            ' conversions below.
            KodPolozkyDode = ChrTran(pRiadok.Split(CChar(";"))(14), ".", ",")
        End If
        If FakPok = "Pok" Then
            cislo = If(pRiadok.Split(CChar(";"))(4) <> "", pRiadok.Split(CChar(";"))(4), ".")
            KodPolozkyDode = ChrTran(pRiadok.Split(CChar(";"))(8), ".", ",")
        End If

        '1,03 - ZISTI SKLAD 00
        Dim ose As Guid = CType(Me.BLookUpEditSklad.EditValue, tSklad).Oid
        ' Uses the warehouse chosen in the form, and falls back to the warehouse numbered "00".
        Dim Sklad00 As tSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(XPObjectBase.Oid)} = ?", ose))

        If Sklad00 Is Nothing Then
            Sklad00 = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?", "00"))
        End If

        '1,04 - ZISKAJ/VYTVOR KARTU
        Dim OKarta As tKarta = Nothing
        ' If no card matches the catalog number in that warehouse, a real number gets a new card
        ' from ZalozKartuCislo. "." falls back to the "." card in warehouse "00".
        OKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", cislo, Sklad00.Cislo))

        If OKarta Is Nothing Then
            If cislo <> "." Then
                OKarta = ZalozKartuCislo(pRiadok, Uow, Sklad00, FakPok, Nothing)
            Else
                OKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", ".", "00"))
            End If
        End If

        Dim [ON] As Guid = OKarta.Oid
        Dim OH As Guid = OasisHlavicka.Oid

        Dim DodejkaFS As Boolean = True
        ' opakovane holds the value left by the most recent VytvorHlavickuVI call.
        If opakovane = "stary" Then
            If DodejkaFS = True Then
                Polozka = New tPolFS(Uow)
                Polozka.SetDokladFenrevel(OasisHlavicka)
                Polozka.SkladKarta = OKarta

                If FakPok = "Pok" Then 'pridany popis polozky - zatial len do POK
                    Polozka.Poznamka = ObalPoznamkuDoRtfVeci(pRiadok.Split(CChar(";"))(13))
                End If

            End If
        Else
            Polozka = New tPolFS(Uow)
            Polozka.SetDokladFenrevel(OasisHlavicka)
            If FakPok = "Pok" Then 'pridany popis polozky - zatial len do POK
                Polozka.Poznamka = ObalPoznamkuDoRtfVeci(pRiadok.Split(CChar(";"))(13))
            End If
            Polozka.SkladKarta = OKarta

        End If

        NastavMJ(Uow, OKarta.Katalog, Polozka, String.Empty)

        If FakPok = "Fak" Then
            'nastavovanie dph Sadzby - pri Fakture
            Polozka.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", Convert.ToDecimal(ChrTran(pRiadok.Split(CChar(";"))(15), ".", ","))))
            ' The rate is found by its percentage. For example, "20.00" looks up 20,00. If no rate
            ' is found, or the rate is zero, the 20 percent rate from DajDphSadzbu is used
            ' instead.
            If Polozka.DphSadzba Is Nothing OrElse Polozka.DphSadzba.Percento = 0 Then Polozka.DphSadzba = DajDphSadzbu(Uow, 20)


            Polozka.Vydaj = Convert.ToDecimal(ChrTran(pRiadok.Split(CChar(";"))(12), ".", ","))
            Polozka.Vydaj_mj = Convert.ToDecimal(ChrTran(pRiadok.Split(CChar(";"))(12), ".", ","))
            Polozka.CenaBezDph = Convert.ToDecimal(ChrTran(pRiadok.Split(CChar(";"))(14), ".", ","))
            ' Invoice prices arrive without VAT, so the price with VAT is computed upward. The
            ' note joins six row fields, selected by the index_VEv2_ fields, separated by ";".
            PrepoctyOasis.VypocitajCenyZdola(Polozka.CenaBezDph, Polozka.CenaDph, Polozka.DphSadzba.Percento, eCharakterCeny.BezDph, eZaokruhlenie.BezZaokr, False)
            If Not jeDobropis Then Polozka.Poznamka = ObalPoznamkuDoRtfVeci(String.Join(";", pRiadok.Split(CChar(";"))(index_VEv2_poznamka), pRiadok.Split(CChar(";"))(index_VEv2_info), pRiadok.Split(CChar(";"))(index_VEv2_poznamka2), pRiadok.Split(CChar(";"))(index_VEv2_popis), pRiadok.Split(CChar(";"))(index_VEv2_popis2), pRiadok.Split(CChar(";"))(index_VEv2_porc)))

        Else 'POK
            'ak pohyb nie je fakturacia (teda je to pokladna)
            Polozka.DphSadzba = OKarta.Katalog.DphSadzba
            If Polozka.DphSadzba Is Nothing OrElse Polozka.DphSadzba.Percento = 0 Then Polozka.DphSadzba = DajDphSadzbu(Uow, 20)
            Polozka.Vydaj = Convert.ToDecimal(ChrTran(pRiadok.Split(CChar(";"))(10), ".", ","))
            Polozka.Vydaj_mj = Convert.ToDecimal(ChrTran(pRiadok.Split(CChar(";"))(10), ".", ","))
            Polozka.CenaDph = Convert.ToDecimal(ChrTran(pRiadok.Split(CChar(";"))(8), ".", ","))
            ' Cash prices include VAT, so the net price is derived downward as a retail price.
            PrepoctyOasis.VypocitajCenyZhora(Polozka.CenaBezDph, Polozka.CenaDph, Polozka.DphSadzba.Percento, eCharakterCeny.Maloobchodná, eZaokruhlenie.BezZaokr, False)
        End If


        ' OpravData runs after the prices are set and before any sign flip.
        OpravData(Polozka, OasisHlavicka, pRiadok)


        'AK JE DOBROPIS tak spravim opačne fungujúce znamienkovo pohyby
        If jeDobropis Then
            ' The flip happens only when Prijem plus Vydaj is positive, so rows that are already
            ' negative are not flipped back. For example, Vydaj 3 becomes -3 and the header is
            ' marked Dobropis.
            If Polozka.Prijem + Polozka.Vydaj > 0 Then
                Polozka.Prijem *= -1
                Polozka.Prijem_mj *= -1
                Polozka.Vydaj *= -1
                Polozka.Vydaj_mj = Polozka.Vydaj
                OasisHlavicka.Dobropis = True
            End If
        End If

        Return Polozka
    End Function

#End Region

End Class
End Namespace
