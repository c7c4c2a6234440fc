' Checks a document marked as a credit note and other required Peppol inputs, builds the payee
' bank account for a payment means, and clears optional groups that carry no value. The credit
' note check filters out informational lines and tests every remaining line and VAT row for one
' sign. It then requires a linked original invoice, which it returns to the caller. Address checks
' test each object for null before reading its members. The pruning step works on an already
' filled PeppolBis3Document and changes it in place.
Partial Friend NotInheritable Class PeppolExportImport
    Inherits PeppolBase

    ''' <summary>
    ''' Failed checks go to logAThrowEx with a Slovak message. A total of -120 passes the first two
    ''' checks, while 0 or 15 is rejected.
    ''' </summary>
    Private Function OverPeppolDobropis(doklad As tDokladFS) As tDokladFS
        If doklad.Celkom > 0 Then
            logAThrowEx("Doklad je označený ako Dobropis/Ťarchopis, ale má kladnú celkovú sumu. Export ťarchopisu Do Peppol nie je implementovaný, pretože EcoSun ho nerozlišuje od dobropisu.")
        End If
        If doklad.Celkom = 0 Then
            logAThrowEx("Nulový dobropis nemožno jednoznačne exportovať ako Peppol CreditNote 381.")
        End If

        ' Lines recognised by JePeppolInformacnaPolozka are left out, so they affect neither the
        ' BG-25 count nor the sign check.
        Dim riadky = doklad.Polozky.Cast(Of tPolFS).Where(
                 Function(pol)
                     Return Not JePeppolInformacnaPolozka(pol)
                 End Function).ToList()
        If riadky.Count = 0 Then
            logAThrowEx("Dobropis nemá žiadny riadok (BG-25).")
        End If
        ' A line passes only when Vydaj is below 0, SpoluBezDPH is at most 0 and CmSpoluBezDPH is
        ' not positive. Vydaj -2 with SpoluBezDPH -50 passes. Vydaj -2 with SpoluBezDPH 10 fails,
        ' and so does Vydaj 0.
        If riadky.Any(Function(pol As tPolFS)
                          Return Not (pol.Vydaj < 0 AndAlso pol.SpoluBezDPH <= 0) OrElse pol.CmSpoluBezDPH > 0
                      End Function) Then
            logAThrowEx("Dobropis obsahuje nulové, kladné alebo zmiešané množstvá/sumy riadkov. Peppol CreditNote sa nevytvorí bez jednoznačného smeru všetkých položiek.")
        End If
        Dim dphPolozky = doklad.DphPolozky.Cast(Of tDph).ToList()
        ' A VAT row passes when Zaklad, Dph, CmZaklad and CmDph are all at most 0. An all-zero row
        ' therefore passes, unlike a zero-quantity line above.
        If dphPolozky.Any(Function(dph As tDph)
                              Return Not (dph.Zaklad <= 0 AndAlso dph.Dph <= 0 AndAlso dph.CmZaklad <= 0) OrElse dph.CmDph > 0
                          End Function) Then
            logAThrowEx("Dobropis obsahuje zmiešané znamienka v rozpise DPH. Peppol CreditNote sa nevytvorí bez jednoznačného daňového smeru.")
        End If

        If String.IsNullOrWhiteSpace(doklad.CisloPovodnejFA) Then
            logAThrowEx("Dobropisu chýba číslo pôvodnej eFaktúry (BT-25).")
        End If
        Dim povodnyDoklad = doklad.PovodnyDoklad
        If povodnyDoklad Is Nothing Then
            logAThrowEx($"Pôvodnú eFaktúru {doklad.CisloPovodnejFA} sa nepodarilo nájsť; dobropis bez overenej väzby sa nevytvorí.")
        End If
        ' In VB, comparing a Date with Nothing compares it with the default Date value, so an
        ' unset date matches.
        If povodnyDoklad.DatumV = Nothing Then
            logAThrowEx("Pôvodnej eFaktúre chýba dátum vystavenia (BT-26).")
        End If
        If povodnyDoklad.DatumDanPln = Nothing Then
            logAThrowEx("Pôvodnej eFaktúre chýba dátum daňovej povinnosti potrebný na historickú sadzbu opravy.")
        End If
        Return povodnyDoklad
    End Function

    ''' <summary>
    ''' Only null is tested here. Empty strings and zero values pass this check.
    ''' </summary>
    Private Sub OverPeppolPovinnyObjekt(hodnota As Object, nazov As String)
        If hodnota Is Nothing Then
            logAThrowEx("Chýba povinný vstup Peppol: " & nazov & ".")
        End If
    End Sub

    ''' <summary>
    ''' The address is checked before its Stat, and Stat before Skratka2, so each member is read
    ''' only after its owner has been checked for null.
    ''' </summary>
    Private Sub OverPeppolAdresu(adresa As tAdresa, nazov As String)
        OverPeppolPovinnyObjekt(adresa, nazov)
        OverPeppolPovinnyObjekt(adresa.Stat, "krajina — " & nazov)
        If String.IsNullOrWhiteSpace(adresa.Stat.Skratka2) Then
            logAThrowEx(nazov & " - chýba kód krajiny (Organizácia -> Adresa -> Štát -> Skratka2 alebo to načítajte cez lupu na organizácie alebo hromadne cez Slovensko Digital funkciu v organizáciách).")
        End If
    End Sub

    ''' <summary>
    ''' With no account or no IBAN, payment codes 30 and 58 are rejected. Any other code returns
    ''' Nothing, and no account is attached.
    ''' </summary>
    Private Function DajPeppolBankovyUcet(ucet As tBankovyUcet, kodPlatby As String) As Peppol.PeppolBis3Document.PeppolPaymentMeans.PeppolPaymentMeansPayeeFinancialAccount
        If ucet Is Nothing OrElse String.IsNullOrWhiteSpace(ucet.IBAN) Then
            If kodPlatby = "30" OrElse kodPlatby = "58" Then
                logAThrowEx("Chýba platobný účet (BT-84) pre bezhotovostný prevod.")
            End If
            Return Nothing
        Else
            Return New Peppol.PeppolBis3Document.PeppolPaymentMeans.PeppolPaymentMeansPayeeFinancialAccount With {
                .P118_BT84_ID = ucet.IBAN,
                .P119_BT85_Name = ucet.NazovBankovehoUctu,
                .FinancialInstitutionBranch = Nothing
            }
        End If
    End Function


    ''' <summary>
    ''' Each optional group for which Serializacia_MaXmlHodnotu reports no XML value is replaced by
    ''' Nothing.
    ''' </summary>
    Private Shared Sub KonvertujDoklad_VynechajNepouziteSkupiny(invoice As Peppol.PeppolBis3Document)
        If PeppolSerialization.Serializacia_MaXmlHodnotu(invoice.P076_BG10_PayeeParty) = False Then
            invoice.P076_BG10_PayeeParty = Nothing
        End If
        If PeppolSerialization.Serializacia_MaXmlHodnotu(invoice.P082_BG11_TaxRepresentativeParty) = False Then
            invoice.P082_BG11_TaxRepresentativeParty = Nothing
        End If
        If PeppolSerialization.Serializacia_MaXmlHodnotu(invoice.P093_BG13_Delivery) = False Then
            invoice.P093_BG13_Delivery = Nothing
        End If
        If PeppolSerialization.Serializacia_MaXmlHodnotu(invoice.P098_BG14_InvoicePeriod) = False Then
            invoice.P098_BG14_InvoicePeriod = Nothing
        End If
        ' Within each payment means, only the card account and the mandate are cleared. The
        ' payment means entries themselves are kept.
        For Each paymentMeans In invoice.P109_BG16_PaymentMeansList
            If PeppolSerialization.Serializacia_MaXmlHodnotu(paymentMeans.CardAccount) = False Then
                paymentMeans.CardAccount = Nothing
            End If
            If PeppolSerialization.Serializacia_MaXmlHodnotu(paymentMeans.PaymentMandate) = False Then
                paymentMeans.PaymentMandate = Nothing
            End If
        Next
    End Sub

End Class
