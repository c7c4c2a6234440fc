' Imports an XML invoice file into the accounting data. Each Doklad element under the Faktury root
' becomes a proforma, an advance document or an invoice, chosen by its Typ_Fak value. ImportXML
' drives the run through the form-level lXml, xmlDoc, luow and writerTXT members: it calls header
' and item builders for each document and commits through the shared unit of work after each one.
' Cash documents whose note contains the new document's Poznamka2 are attached as payments through
' VytvorUhradu. Option Compare Text makes every "=" string comparison here case-insensitive, so
' Typ_Fak "r" takes the same branch as "R".
Option Compare Text

Imports DevExpress.Utils.Layout
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win.AplikaciaWin
Imports System.IO
Imports System.Xml
Imports ObneDor.EcoSun.Win.FormatBunky
Imports DevExpress.Charts.Model
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Template
Imports ObneDor.TaxisDrvAPI
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportIneXml_LorvezoFa
    Inherits bXtraForm

    ''' <summary>
    ''' Reads pSubor.Name from pAdresar, not from pSubor's own path, and writes the status text to
    ''' pTextNavrat. Returns False only when that file is missing. Once the file is found the result
    ''' stays True, and both the file and its same-named copy in pZaloha are deleted at the end.
    ''' </summary>
    Private Function ImportXML(ByVal pSubor As FileInfo, ByVal pAdresar As DirectoryInfo, ByVal pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean

        Dim lOk As Boolean = True
        Dim strGUID As String = "abcd"
        pTextNavrat = String.Empty

        ' Same file name inside the backup folder; used only for the final delete.
        Dim lBack As New FileInfo(System.IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim lFile As New FileInfo(System.IO.Path.Combine(pAdresar.FullName, pSubor.Name))
        If lFile.Exists = False Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lFile.FullName)
            Return False
        End If

        Dim lNewFile As FileInfo = New FileInfo(lFile.FullName)

        Dim ii As Integer
        Dim ips As Integer
        Dim ipi As Integer
        Dim pi As Integer

        ' Keeps the XML helper on the form, paired with a processed-copy path in pZaloha prefixed
        ' "Sprac_", e.g. invoices.xml gives Sprac_invoices.xml.
        lXml = New XMLHelper(lFile.FullName, System.IO.Path.Combine(pZaloha.FullName, "Sprac_" & lNewFile.Name))
        ii = 0
        ips = 3
        ipi = 0
        pi = 3
        xmlDoc = New XmlDocument

        ' načítam štruktúru a dáta
        xmlDoc.Load(lFile.FullName)

        ' One unit of work serves the whole file, and every document is committed through it, so
        ' objects written for earlier documents can be found by lookups for later ones.
        luow = New UnitOfWorkEcoSun(AplikaciaData)

        Dim kav As tDokladODPFV = Nothing
        Dim kaw As tDokladVE = Nothing

        ' A path without a slash, run on the document node, selects the root element only when it
        ' is named Faktury. Any other root means nothing is imported, yet the file is still
        ' deleted below.
        Dim listXml As XmlNodeList = xmlDoc.SelectNodes("Faktury")
        If listXml.Count > 0 Then

            Dim nodeXml = listXml.Item(0)
            Dim nZasielka As XmlNodeList = nodeXml.SelectNodes("Doklad")
            If nZasielka.Count > 0 Then

                ' The real document count replaces the initial value and is passed as the progress
                ' total.
                ips = nZasielka.Count
                AktualizujProgress(pSubor.FullName, String.Empty, ips.ToString, -1, True, False)

                For ii = 0 To nZasielka.Count - 1

                    '"Faktury"
                    ' 0- Z
                    ' n-ate - c (číslo dokladu) 
                    Dim nPTP As XmlNode = nZasielka.Item(ii)

                    ' The first document gets no progress message. For three documents the texts
                    ' read 1/3 and 2/3, because ii is the zero-based index.
                    If ii = 0 Then

                    Else

                        AktualizujProgress(String.Format("Lorvezo-faktúry {0}/{1}: {2}", ii, ips, nPTP("Cis_Fak").InnerText), String.Empty, String.Empty, ii, False, False)

                    End If

                    ' Typ_Fak chooses the document kind: "R" is a proforma, "Z" an advance against
                    ' an existing proforma, anything else a regular invoice. A missing Typ_Fak or
                    ' Cis_Fak element throws on InnerText.
                    If nPTP("Typ_Fak").InnerText = "R" Then

                        ' predfaktúra zasielka Odoslaný voz
                        If luow.FindObject(Of tDokladODPFV)(CriteriaOperator.Parse($"{NameOf(tDoklad.CisloExternejOBJ)}= ?", nPTP("Cis_Fak").InnerText)) Is Nothing Then

                            ' A proforma is created only when no tDokladODPFV has Cis_Fak as its
                            ' external order number, so importing the same file again skips it and
                            ' logs that it exists.
                            kav = VytvorHlavickuXMLPredfaktura(luow, nPTP, nPTP("Typ_Fak").InnerText)

                            ' zápis hlavičky
                            If kav IsNot Nothing Then

                                ' načítam radky 

                                ' pblok "Radky"
                                Dim nRadky As XmlNodeList = nPTP.SelectNodes("Radek")

                                If nRadky.Count > 0 Then
                                    For ipi = 0 To nRadky.Count - 1

                                        Dim nRadek As XmlNode = nRadky.Item(ipi)
                                        ' Items that the builder returns as Nothing are dropped
                                        ' rather than added.
                                        Dim Polozka As tPolOPF = VytvorPolozkuXmlPredfaktura(luow, nRadek, kav)
                                        If Polozka IsNot Nothing Then

                                            kav.Polozky.Add(Polozka)

                                        End If
                                    Next

                                End If

                            End If

                            ' prepočet faktúry
                            kav.Prepocet()
                            ' Application logic is switched off after the recompute and before the
                            ' number fields are overwritten and the saldo is computed.
                            kav.AplikacnaLogikaVypnuta = True 'vypnem aplikacnu logiku

                            ' The CisloPF assigned here is the key the "Z" branch later searches
                            ' for to attach an advance to this proforma.
                            kav.CisloPF = kav.CisloExternejOBJ
                            kav.VS = kav.CisloExternejOBJ

                            kav.SaldoPrepocet() 'vypocet saldokonta

                            ' Commits the proforma before payments are looked up, so each document
                            ' is persisted on its own.
                            luow.CommitChanges()

                            writerTXT.Write("Predfaktúra zapísaná:" & nPTP("Cis_Fak").InnerText)
                            writerTXT.WriteLine()

                            ' Every cash document whose Poznamka contains this proforma's
                            ' Poznamka2 becomes a payment item. The items are added after the
                            ' commit, so they stay pending in luow until its next CommitChanges.
                            Dim kpdok As List(Of tPokladnicnyDoklad) = (From p In luow.Query(Of tPokladnicnyDoklad)() Where p.Poznamka.Contains(kav.Poznamka2)).ToList

                            For Each kpdokuh As tPokladnicnyDoklad In kpdok

                                Dim uhrada As tSaldoPol = VytvorUhradu(luow, kpdokuh)

                                If uhrada IsNot Nothing Then

                                    ' The payment is tied in from both sides: its Saldo reference,
                                    ' the saldo's item list and the document's payment list.
                                    uhrada.Saldo = kav.Saldo
                                    kav.Saldo.Polozky.Add(uhrada)
                                    kav.Uhrady.Add(uhrada)
                                End If

                            Next

                        Else
                            'faktúra existuje
                            writerTXT.Write("Predfaktúra existuje:" & nPTP("Cis_Fak").InnerText)
                            writerTXT.WriteLine()

                        End If
                    ElseIf nPTP("Typ_Fak").InnerText = "Z" Then

                        ' Vystavena prijata zalohova faktúra
                        ' skontrolujem ešte pomocný atribút a poďme zapísať preddavok
                        ' ---------------------------------
                        ' * typ preddavku
                        ' 4.znak Cis_Fak <> 9 tDokladTyp.Kod="350-00"
                        ' 4.znak Cis_Fak = 9 tDokladTyp.Kod="350-MAZDA1"

                        ' načítam radky 

                        ' pblok "Radky"

                        Dim strCisloPF As String = ""
                        ' The advance is skipped when a tDokladPDFV already carries this Cis_Fak
                        ' as its invoice number.
                        Dim PDFV As tDokladPDFV = luow.FindObject(Of tDokladPDFV)(CriteriaOperator.Parse($"{NameOf(tDokladFS.CisloFa)} = ?", nPTP("Cis_Fak").InnerText))
                        If PDFV Is Nothing Then

                            Dim nRadky As XmlNodeList = nPTP.SelectNodes("Radek")
                            If nRadky.Count > 0 Then
                                For ipi = 0 To nRadky.Count - 1

                                    Dim nRadek As XmlNode = nRadky.Item(ipi)

                                    ' Only rows with Druh_Radku "P" create advances; all other
                                    ' rows are passed over.
                                    If nRadek("Druh_Radku").InnerText = "P" Then

                                        ' Takes the last eight characters of Pol_Text as the
                                        ' proforma number, e.g. "Platba 12345678" gives
                                        ' "12345678". A text shorter than eight characters throws.
                                        strCisloPF = nRadek("Pol_Text").InnerText.Substring(nRadek("Pol_Text").InnerText.Length - 8, 8)

                                        ' nájdem faktúru podla výpisu transakcie "Pol_Text" posledných 8 znakov

                                        kav = luow.FindObject(Of tDokladODPFV)(CriteriaOperator.Parse($"{NameOf(tDokladOPF.CisloPF)}= ?", strCisloPF))

                                        ' When no proforma has that number, the row is logged as
                                        ' missing its proforma and no advance is written.
                                        If kav IsNot Nothing Then
                                            'nájdem uhradu podľa celej sumy a čísla dokladu uhrady

                                            Dim uh As tSaldo = luow.FindObject(Of tSaldo)(CriteriaOperator.Parse($"{NameOf(tSaldo.CisloDokladu)}= ?", strCisloPF))
                                            ' The saldo found under the proforma number must hold
                                            ' more than one item. With a single item, the row is
                                            ' logged as having no payment.
                                            If uh IsNot Nothing AndAlso uh.Polozky.Count > 1 Then
                                                For Each polm As tSaldoPol In uh.Polozky
                                                    ' An item matches when it is a payment and its
                                                    ' amount equals Cast_Kc converted with CDec under
                                                    ' the current culture. Every matching item creates
                                                    ' its own advance document, and a non-numeric
                                                    ' Cast_Kc throws.
                                                    If polm.Uhrada = CDec(nRadek("Cast_Kc").InnerText) And polm.Typ = eSaldoPolTyp.Uhrada Then

                                                        Dim GUIDB As String = "bbb"

                                                        ' The new advance gets a fresh Oid at once, so the
                                                        ' payment item can point to it through PreddavokOid
                                                        ' before anything is committed.
                                                        PDFV = New tDokladPDFV(luow)

                                                        PDFV.Oid = Guid.NewGuid

                                                        polm.PreddavokOid = PDFV.Oid

                                                        ' Source fields record the proforma: its Oid, its
                                                        ' year as text, its runtime type name and its
                                                        ' CisloPF as the variable symbol. The customer and
                                                        ' VAT ID are copied from it too.
                                                        PDFV.OidZdroj = kav.Oid
                                                        PDFV.RokZdroja = kav.Datum.Year.ToString
                                                        PDFV.Tabulka = kav.GetType().ToString
                                                        PDFV.VS = kav.CisloPF.ToString

                                                        PDFV.Organizacia = kav.Organizacia
                                                        PDFV.OrganizaciaNazov = kav.OrganizaciaNazov
                                                        PDFV.ICDPH = kav.ICDPH

                                                        PDFV.ZdrojovaUhrada = polm

                                                        ' The helper is built around the matched payment
                                                        ' item in advance-document mode and assigns that
                                                        ' payment to the new advance.
                                                        Dim ho As New DokladyHelper(polm, DokladyHelper.eCoRobim.PredavkovyDoklad)
                                                        ho.PriradUhraduKPreddavku(PDFV)

                                                        ' This first recompute runs before Typ and CisloFa
                                                        ' are set. The pair below repeats it once those
                                                        ' values and the switched-off logic are in place.
                                                        PDFV.Prepocet()
                                                        PDFV.SaldoPrepocet()

                                                        ' The fifth character of Cis_Fak (zero-based index
                                                        ' 4) picks the advance type: "3" gives 350-RENNOLOR1, "9"
                                                        ' gives 350-MAZDA1, anything else 350-00. A Cis_Fak
                                                        ' shorter than five characters throws here.
                                                        ' NameOf(tUzivatel.Kod) only yields the text "Kod",
                                                        ' so the filter runs on the Kod property of
                                                        ' tDokladTyp.
                                                        If nPTP("Cis_Fak").InnerText.Substring(4, 1) = "3" Then
                                                            PDFV.Typ = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "350-RENNOLOR1"))
                                                        ElseIf nPTP("Cis_Fak").InnerText.Substring(4, 1) = "9" Then
                                                            PDFV.Typ = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "350-MAZDA1"))
                                                        Else
                                                            PDFV.Typ = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "350-00"))
                                                        End If

                                                        PDFV.AplikacnaLogikaVypnuta = True 'vypnem aplikacnu logiku

                                                        PDFV.CisloFa = nPTP("Cis_Fak").InnerText

                                                        PDFV.Prepocet() 'prepocet
                                                        PDFV.SaldoPrepocet() ' saldo

                                                        ' Each advance is committed as soon as it is built,
                                                        ' still inside the loop over saldo items.
                                                        luow.CommitChanges() 'commit

                                                        writerTXT.Write("Predfaktúra : " & kav.CisloPF.ToString & " úhrada :" & polm.Uhrada.ToString & ". Preddavok môže byť zapísaný:" & nRadek("Parov_Sym").InnerText & " čiastka:" & nRadek("Cast_Kc").InnerText)
                                                        writerTXT.WriteLine()

                                                    Else
                                                        ' Payment items with a different amount are logged
                                                        ' as rejected. Items of other types are passed over
                                                        ' without a log line.
                                                        If polm.Typ = eSaldoPolTyp.Uhrada Then
                                                            Dim GUIDB As String = "bbb"
                                                            writerTXT.Write("Predfaktúra : " & kav.CisloPF.ToString & " nesprávna úhrada :" & polm.Uhrada.ToString & ". Preddavok nemôže byť zapísaný:" & nRadek("Parov_Sym").InnerText & " čiastka:" & nRadek("Cast_Kc").InnerText)
                                                            writerTXT.WriteLine()
                                                        Else
                                                            'dobitie kreditu, ničo tu nebudem
                                                        End If

                                                    End If

                                                Next

                                            Else

                                                ' Reached when no saldo carries the proforma number
                                                ' or when it holds at most one item.
                                                writerTXT.Write("Predfaktúra : " & kav.CisloPF.ToString & " nenašli úhradu - preddavok nemôže byť zapísaný:" & nRadek("Parov_Sym").InnerText & " čiastka:" & nRadek("Cast_Kc").InnerText)
                                                writerTXT.WriteLine()

                                            End If
                                        Else
                                            'predfaktúra neexistuje
                                            writerTXT.Write("Predfaktúra : " & strCisloPF & " neexistuje. Preddavok nemôže byť zapísaný:" & nRadek("Parov_Sym").InnerText & " čiastka:" & nRadek("Cast_Kc").InnerText)
                                            writerTXT.WriteLine()

                                        End If

                                    Else
                                        Dim GUIDB As String = "bbb"
                                        ' neviem, ako naimportovat polozky zostatok a kartu
                                        'vynechavam posun
                                    End If

                                Next

                            End If

                        Else
                            'faktúra existuje
                            Dim GUIDB As String = "bbb"
                            ' PDFV here is the existing advance found above, so its CisloFa is the
                            ' imported Cis_Fak.
                            writerTXT.Write("Preddavok už existuje:" & PDFV.CisloFa.ToString)
                            writerTXT.WriteLine()

                        End If
                    Else


                        ' faktúry
                        If luow.FindObject(Of tDokladVE)(CriteriaOperator.Parse($"{NameOf(tDoklad.CisloExternejOBJ)}= ?", nPTP("Cis_Fak").InnerText)) Is Nothing Then

                            ' Regular invoices follow the proforma path: a duplicate check on
                            ' CisloExternejOBJ, the header builder, then the items.
                            kaw = VytvorHlavickuXmlFaktura(luow, nPTP)

                            ' zápis hlavičky
                            If kaw IsNot Nothing Then

                                ' načítam radky 

                                ' pblok "Radky"
                                Dim nRadky As XmlNodeList = nPTP.SelectNodes("Radek")

                                If nRadky.Count > 0 Then
                                    For ipi = 0 To nRadky.Count - 1

                                        Dim nRadek As XmlNode = nRadky.Item(ipi)
                                        Dim Polozka As tPolFS = VytvorPolozkuXmlFaktura(luow, nRadek, kaw)
                                        If Polozka IsNot Nothing Then

                                            kaw.Polozky.Add(Polozka)

                                        End If
                                    Next

                                    ' For type 200-KB, items booked to account 604101 are moved to
                                    ' the analytic account whose number equals the header's
                                    ' Prepravky value. If no such account exists, UcetFaPol
                                    ' becomes Nothing.
                                    If kaw.Typ.Kod = "200-KB" Then

                                        For Each polPrava As tPolFS In kaw.Polozky

                                            If polPrava.UcetFaPol.Ucet = "604101" Then

                                                polPrava.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse($"{NameOf(tUcetAnalytika.Ucet)} = ?", kaw.Prepravky))

                                            End If

                                        Next

                                    End If

                                End If

                            End If

                            ' prepočet faktúry
                            kaw.Prepocet()
                            kaw.AplikacnaLogikaVypnuta = True 'vypnem aplikacnu logiku

                            ' The invoice number and the variable symbol both take the external
                            ' order number.
                            kaw.CisloFa = kaw.CisloExternejOBJ 'cislo faktury = VS (cislo odberatela)
                            kaw.VS = kaw.CisloExternejOBJ

                            kaw.SaldoPrepocet() 'vypocet saldokonta

                            luow.CommitChanges()

                            ' Types 200-KB and 200-MB get a second pass: proforma payments are
                            ' settled against the invoice, then its totals, saldo and PDF are
                            ' refreshed and it is committed again. The Boolean result of the
                            ' settlement call is not acted on.
                            If kaw.Typ.Kod = "200-KB" Or kaw.Typ.Kod = "200-MB" Then
                                ' vyplňam s tejto prícinky uhrady PF aby potom bola faktura zaplatená

                                ' na HDDovej verzii spadne TryFindPDFO => nájde blbe bud 0510010010 na obidvoch a spadne
                                ' naproti tomu na sql verzii nájde 0510010010 a KE-0510005353.  
                                If uPanelGridObjednavkyFS.VysporiadatUhradyPF(kaw,
                                                                AplikaciaWin,
                                                                Nothing,
                                                                False, True) Then
                                End If

                                kaw.Prepocet()
                                kaw.SaldoPrepocet() 'vypocet saldokonta

                                kaw.AktualizujPDF() ' aktualizujem PDF

                                luow.CommitChanges()


                                writerTXT.Write("Faktúra zapísaná 200-KB,200-MB:" & nPTP("Cis_Fak").InnerText)
                                writerTXT.WriteLine()

                            Else
                                writerTXT.Write("Faktúra zapísaná :" & nPTP("Cis_Fak").InnerText)
                                writerTXT.WriteLine()

                            End If

                            ' Same cash-document matching as for proformas, keyed on the invoice's
                            ' Poznamka2. These payments also wait for the next CommitChanges.
                            Dim kpdok As List(Of tPokladnicnyDoklad) = (From p In luow.Query(Of tPokladnicnyDoklad)() Where p.Poznamka.Contains(kaw.Poznamka2)).ToList

                            For Each kpdokuh As tPokladnicnyDoklad In kpdok

                                Dim uhrada As tSaldoPol = VytvorUhradu(luow, kpdokuh)

                                If uhrada IsNot Nothing Then

                                    uhrada.Saldo = kaw.Saldo
                                    kaw.Saldo.Polozky.Add(uhrada)
                                    kaw.Uhrady.Add(uhrada)
                                End If

                            Next

                        Else
                            'faktúra existuje
                            writerTXT.Write("Faktúra už existuje:" & nPTP("Cis_Fak").InnerText)
                            writerTXT.WriteLine()

                        End If

                    End If

                Next

                ' Final progress call after the last document.
                AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

            End If

        End If

        ' Deletes the copy in the backup folder and then the source file, whatever happened to the
        ' individual documents.
        ObneDor.Fw.Base.Subory.SuborVymaz(lBack.FullName)

        ObneDor.Fw.Base.Subory.SuborVymaz(lFile.FullName)

        Return lOk

    End Function

    ''' <summary>
    ''' Builds a payment saldo item from a cash document without attaching it; the caller links it
    ''' to a saldo. The item is created in the form-level luow.
    ''' </summary>
    Private Function VytvorUhradu(ByVal louw As UnitOfWorkEcoSun, ByVal pokdok As tPokladnicnyDoklad) As tSaldoPol

        Dim uhr As tSaldoPol = Nothing

        uhr = New tSaldoPol(luow)

        uhr.CisloDokladu = pokdok.CisloDokladu
        uhr.Datum = pokdok.Datum
        uhr.DruhDokladu = pokdok.DruhDokladu
        uhr.OidZdroj = pokdok.Oid
        uhr.Poznamka = pokdok.Poznamka
        ' Both year fields take the cash document's year as text. The amount is its Prijem, and
        ' the payment form is fixed to HOT.
        uhr.PreddavokRok = pokdok.Datum.Year.ToString
        uhr.RokZdroja = pokdok.Datum.Year.ToString
        uhr.Tabulka = pokdok.GetType().ToString()
        uhr.Typ = eSaldoPolTyp.Uhrada
        uhr.Uhrada = pokdok.Prijem
        uhr.FormaUhrady = eFormaUhrady.HOT

        Return uhr

    End Function

End Class

End Namespace
