' Builds an ISO 20022 SEPA credit transfer initiation from a home-banking payment order. It writes
' the group header and initiating party, then one PmtInf block for the debtor that holds one
' CdtTrfTxInf per order item. The constructor copies bank-type settings from the order header into
' fields. These fields control masking of names, addresses and personal numbers, text cleanup, the
' Austrian variant and OSC in ids. Both builders take the item collection from KumulovatPolozky,
' so the header count matches the transactions. Elements are located by a path plus an index, so
' the item loop keeps its counters aligned with the matching nodes already created.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Public Class XMLGeneratorSEPA_ver001_001_03
    Inherits GeneratorHomeBankingBase

#Region "ATRIBUTY"


    ''' <summary>
    ''' Defaults to False, so address blocks are written as Ctry plus two AdrLine values. A subclass
    ''' that overrides it to True gets the StrtNm/BldgNb/PstCd/TwnNm/Ctry form from
    ''' PridajStrukturovanuAdresu for the initiating party, the debtor and each creditor.
    ''' </summary>
    Protected Overridable ReadOnly Property PouzitStrukturovanuAdresu As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Appends a structured PstlAdr under parentNode for the account's address. It writes nothing
    ''' at all when the account or its address is missing, the town is blank or the country is not
    ''' exactly two letters, so the parent may end up with no PstlAdr.
    ''' </summary>
    Protected Sub PridajStrukturovanuAdresu(lXml As ObneDor.Fw.Win.XMLHelper, parentNode As System.Xml.XmlNode, lUcet As tBankovyUcet)
        If lUcet Is Nothing Then Exit Sub

        Dim adresa As tAdresa = DajAdresu(lUcet)
        If adresa Is Nothing Then Exit Sub

        Dim mesto As String = DajText(adresa.Mesto, 35)
        ' The country is trimmed and upper-cased before the check, so a stored "sk " passes as
        ' "SK". A missing Stat gives an empty string and fails the check.
        Dim stat As String = If(adresa.Stat?.Skratka2, String.Empty).Trim.ToUpperInvariant

        ' Strukturovaná adresa sa použije iba vtedy, ak názov mesta existuje a kód štátu je v platnom 2-písmennom tvare.
        If String.IsNullOrWhiteSpace(mesto) OrElse Not System.Text.RegularExpressions.Regex.IsMatch(stat, "^[A-Z]{2}$") Then Exit Sub

        ' BldgNb joins Supisne and Orientacne with a slash only when both are present: "12" and
        ' "3A" give "12/3A", "3A" alone gives "3A", and "12" alone gives "12".
        Dim supisneSO As String = If(adresa.Supisne, String.Empty).Trim
        If Not String.IsNullOrWhiteSpace(adresa.Orientacne) Then
            supisneSO &= If(supisneSO.Length > 0, "/", String.Empty) & adresa.Orientacne.Trim
        End If

        Dim adresaNode As System.Xml.XmlNode = lXml.AddElementByParentNode(parentNode, "PstlAdr")

        ' Names and values are paired by position, and the order follows the ISO 20022 postal
        ' address sequence. Reordering one array without the other would put values under the
        ' wrong names or break the element order.
        Dim fieldNames As String() = {"StrtNm", "BldgNb", "PstCd", "TwnNm", "Ctry"}
        Dim fieldValues As String() = {DajText(adresa.Ulica, 70), DajText(supisneSO, 16), DajText(adresa.PSC, 16), mesto, stat}

        For i As Integer = 0 To fieldNames.Length - 1
            ' Blank fields are skipped rather than written empty; TwnNm and Ctry always appear
            ' here because of the earlier check.
            If Not String.IsNullOrWhiteSpace(fieldValues(i)) Then
                lXml.AddElementByParentNode(adresaNode, fieldNames(i)).InnerText = fieldValues(i)
            End If
        Next
    End Sub


#End Region


#Region "KONSTRUKTOR"

    ''' <summary>
    ''' Runs after MyBase.New has stored the order in oPrikazHB, which these reads depend on. It
    ''' copies each XTypHB setting once so the builders can test plain fields.
    ''' </summary>
    Sub New(lPrikazHB As PrikazHB)

        MyBase.New(lPrikazHB)

        nepouzivatDiakritiku = oPrikazHB.oPrikazHlavicka.XTypHB.NepouzivatDiakritiku
        nezobrazovatRodneCisla = oPrikazHB.oPrikazHlavicka.XTypHB.NezobrazovatRodneCisla
        nezobrazovatNazvyUctov = oPrikazHB.oPrikazHlavicka.XTypHB.NezobrazovatNazvyUctov
        nezobrazovatAdresy = oPrikazHB.oPrikazHlavicka.XTypHB.NezobrazovatAdresy
        odstranitNepovoleneZnaky = oPrikazHB.oPrikazHlavicka.XTypHB.OdstranitNepovoleneZnaky
        austrianFormat = oPrikazHB.oPrikazHlavicka.XTypHB.AustrianFormat
        OSCvID = oPrikazHB.oPrikazHlavicka.XTypHB.OSCvID

    End Sub
#End Region


    ''' <summary>
    ''' Both overrides are empty, so this generator selects no report and produces no printout.
    ''' </summary>
    Public Overrides Sub VyberReport(ltypHB As tCisHomeBank)
    End Sub

    Public Overrides Sub GenerujTlacak()
    End Sub

    ''' <summary>
    ''' Fills MsgId, CreDtTm, NbOfTxs, CtrlSum and Nm in the header. Unless austrianFormat is set,
    ''' it also adds the initiating party's postal address and Id, taken from the source account
    ''' BankovyUcetOdkial.
    ''' </summary>
    Public Overrides Sub VytvorHlavickuXML(lXml As ObneDor.Fw.Win.XMLHelper)

        Dim lzoznamPoloziek As XPCollectionSun

        ' This is the same choice VytvorPolozkyXML makes, so NbOfTxs here equals the number of
        ' CdtTrfTxInf elements written there.
        If KumulovatPolozky = False Then
            lzoznamPoloziek = oPrikazHB.oPrikazHlavicka.Polozky
        Else
            lzoznamPoloziek = oPrikazHB.oPrikazHlavicka.PolozkyKumulovane
        End If

        ' MsgId is MCCT followed by a 16-digit timestamp down to ten-thousandths of a second, 20
        ' characters in all.
        lXml.SetNodeValue("MsgId", "MCCT" & System.DateTime.Now.ToString("yyMMddHHmmssffff"))
        ' The "s" format gives a sortable local time (yyyy-MM-ddTHH:mm:ss) with no time-zone
        ' offset.
        lXml.SetNodeValue("CreDtTm", System.DateTime.Now.ToString("s"))
        lXml.SetNodeValue("NbOfTxs", lzoznamPoloziek.Count.ToString)
        ' CtrlSum always uses the order total CelkovaCiastka, whichever item collection was chosen
        ' above.
        lXml.SetNodeValue("CtrlSum", DajCiastku(oPrikazHB.oPrikazHlavicka.CelkovaCiastka, My.Resources.Pro_GeneratoryHomeBanking_CelkovaCiastkaHlavicka, eAkyTyp.typ1, 16, " ").Trim)
        lXml.SetNodeValue("Nm", DajText(oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial?.Organizacia?.Nazov, 70))

        ' In the Austrian variant the initiating party gets no postal address and no Id, only the
        ' header values set above.
        If Not austrianFormat Then

            If PouzitStrukturovanuAdresu Then
                ' The parent is the first InitgPty in the document; if the address checks fail, it
                ' stays without PstlAdr.
                PridajStrukturovanuAdresu(lXml, lXml.xmlDoc.GetElementsByTagName("InitgPty").Item(0), oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial)
            Else

                ' In the unstructured form, Ctry is followed by the street-and-number line and the
                ' town line as two AdrLine values.
                lXml.AddElementByParentIndex("InitgPty", "PstlAdr", 0)
                lXml.SetElementValueByParentIndex("PstlAdr", 0, "Ctry", DajAdresuStatKod(oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial))
                lXml.SetElementValueByParentIndex("PstlAdr", 0, "AdrLine", DajAdresuUlicaCislo(oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial))
                lXml.SetElementValueByParentIndex("PstlAdr", 1, "AdrLine", DajAdresuMesto(oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial))

            End If

            ' Id is added before the branch, so an account with neither Organizacia nor Kmen
            ' leaves an empty Id element.
            lXml.AddElementByParentIndex("InitgPty", "Id", 0)

            ' An organization is identified by its ICO under scheme TXID. A person is identified
            ' by RodneCislo, or by a value of ten ones when nezobrazovatRodneCisla is set. Unlike
            ' the debtor block, the header has no OSC-based form.
            If Not oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.Organizacia Is Nothing Then
                lXml.AddElementByParentIndex("Id", "OrgId", 0)
                lXml.AddElementByParentIndex("OrgId", "Othr", 0)
                lXml.SetElementValueByParentIndex("Othr", 0, "Id", oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial?.Organizacia?.ICO)
                lXml.AddElementByParentIndex("Othr", "SchmeNm", 0)
                lXml.SetElementValueByParentIndex("SchmeNm", 0, "Cd", "TXID")
            ElseIf Not oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.Kmen Is Nothing Then
                lXml.AddElementByParentIndex("Id", "PrvtId", 0)
                lXml.AddElementByParentIndex("PrvtId", "Othr", 0)

                If nezobrazovatRodneCisla Then
                    lXml.SetElementValueByParentIndex("Othr", 0, "Id", "1111111111")
                Else
                    lXml.SetElementValueByParentIndex("Othr", 0, "Id", oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial?.Kmen?.RodneCislo)
                End If

                lXml.AddElementByParentIndex("Othr", "SchmeNm", 0)
                lXml.SetElementValueByParentIndex("SchmeNm", 0, "Cd", "TXID")
            End If


        End If

    End Sub

    ''' <summary>
    ''' Writes the single PmtInf block: payment type, execution date, debtor with address and Id,
    ''' debtor account and agent. It then adds one CdtTrfTxInf per item, holding the amount,
    ''' creditor agent, name, address, Id, creditor account and remittance text.
    ''' </summary>
    Public Overrides Sub VytvorPolozkyXML(lXml As ObneDor.Fw.Win.XMLHelper)

        ' iDavka stays 0 while the PmtInf block is built and then counts items inside the loop. It
        ' gives the 1-based transaction number and indexes the current item's nodes among all
        ' matches of a CdtTrfTxInf path.
        Dim iDavka As Integer = 0
        ' Separate counters are kept because OrgId/Othr and PrvtId/Othr exist only for items of
        ' that kind. With items org, person, org, the third item has iDavka 2 but is only the
        ' second OrgId/Othr, index 1.
        Dim iPocitadloOrgTransformacia As Integer = 0
        Dim iPocitadloKmenTransformacia As Integer = 0

        Dim lPrikaz As tPrikazPolozka
        Dim lID As String
        Dim lORGICO As String = String.Empty
        Dim lzoznamPoloziek As XPCollectionSun

        If KumulovatPolozky = False Then
            lzoznamPoloziek = oPrikazHB.oPrikazHlavicka.Polozky
        Else
            lzoznamPoloziek = oPrikazHB.oPrikazHlavicka.PolozkyKumulovane
        End If

        lXml.AddElementByParentIndex("CstmrCdtTrfInitn", "PmtInf", iDavka)
        ' PmtInfId is the current yyMMdd plus the 1-based block number padded to five digits, so
        ' the only block ends in 00001.
        lXml.SetElementValueByParentIndex("PmtInf", iDavka, "PmtInfId", DateTime.Now.ToString("yyMMdd") & (iDavka + 1).ToString.PadLeft(5, "0"))
        lXml.SetElementValueByParentIndex("PmtInf", iDavka, "PmtMtd", "TRF")
        lXml.SetElementValueByParentIndex("PmtInf", iDavka, "BtchBookg", "false")
        lXml.SetElementValueByParentIndex("PmtInf", iDavka, "NbOfTxs", lzoznamPoloziek.Count)
        lXml.SetElementValueByParentIndex("PmtInf", iDavka, "CtrlSum", DajCiastku(oPrikazHB.oPrikazHlavicka.CelkovaCiastka, My.Resources.Pro_GeneratoryHomeBanking_CiastkaVDavke, eAkyTyp.typ1, 11, " ").Trim)

        lXml.AddElementByParentIndex("PmtInf", "PmtTpInf", iDavka)
        lXml.SetElementValueByParentIndex("PmtTpInf", iDavka, "InstrPrty", "NORM")

        lXml.AddElementByParentIndex("PmtTpInf", "SvcLvl", iDavka)
        lXml.SetElementValueByParentIndex("SvcLvl", iDavka, "Cd", "SEPA")

        ' An instant payment adds LclInstrm/Cd INST next to the SEPA service level; otherwise no
        ' local instrument is written.
        If OkamzitaPlatbaInstant = True Then
            lXml.AddElementByParentIndex("PmtTpInf", "LclInstrm", iDavka)
            lXml.SetElementValueByParentIndex("LclInstrm", iDavka, "Cd", "INST")
        End If

        lXml.SetElementValueByParentIndex("PmtInf", iDavka, "ReqdExctnDt", oPrikazHB.oPrikazHlavicka.DatumSplatnosti.ToString("yyyy-MM-dd"))

        lXml.AddElementByParentIndex("PmtInf", "Dbtr", iDavka)
        lXml.SetElementValueByParentIndex("Dbtr", iDavka, "Nm", DajText(oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial?.Organizacia?.Nazov, 70))


        If PouzitStrukturovanuAdresu Then
            ' iDavka is still 0 here, so this picks the first Dbtr in document order, which is the
            ' only one.
            PridajStrukturovanuAdresu(lXml, lXml.xmlDoc.SelectNodes("//PmtInf/Dbtr").Item(iDavka), oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial)
        Else

            lXml.AddElementByParentIndex("Dbtr", "PstlAdr", iDavka)
            lXml.SetElementValueByParentPath("//PmtInf/Dbtr/PstlAdr", "PstlAdr", iDavka, 0, "Ctry", DajAdresuStatKod(oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial))
            lXml.SetElementValueByParentPath("//PmtInf/Dbtr/PstlAdr", "PstlAdr", iDavka, 0, "AdrLine", DajAdresuUlicaCislo(oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial))
            lXml.SetElementValueByParentPath("//PmtInf/Dbtr/PstlAdr", "PstlAdr", iDavka, 1, "AdrLine", DajAdresuMesto(oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial))

        End If


        lXml.AddElementByParentPath("//PmtInf/Dbtr", "Id", iDavka)

        If Not oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.Organizacia Is Nothing Then

            lXml.AddElementByParentPath("//PmtInf/Dbtr/Id", "OrgId", iDavka)
            lXml.AddElementByParentPath("//PmtInf/Dbtr/Id/OrgId", "Othr", iDavka)
            lXml.SetElementValueByParentPath("//PmtInf/Dbtr/Id/OrgId/Othr", "Othr", iDavka, 0, "Id", oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial?.Organizacia?.ICO)
            lXml.AddElementByParentPath("//PmtInf/Dbtr/Id/OrgId/Othr", "SchmeNm", iDavka)
            lXml.SetElementValueByParentPath("//PmtInf/Dbtr/Id/OrgId/Othr/SchmeNm", "SchmeNm", iDavka, 0, "Cd", "TXID")
        ElseIf Not oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.Kmen Is Nothing Then
            lXml.AddElementByParentPath("//PmtInf/Dbtr/Id", "PrvtId", iDavka)
            lXml.AddElementByParentPath("//PmtInf/Dbtr/Id/PrvtId", "Othr", iDavka)

            ' For a masked debtor with OSC above zero, the Id is Zamestnanec under scheme CUST,
            ' followed by a space and the OSC only when OSCvID is set. OSC 42 gives "Zamestnanec
            ' 42" or just "Zamestnanec". Without an OSC, ten ones are written under TXID.
            If nezobrazovatRodneCisla Then

                If oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial?.Kmen?.OSC > 0 Then

                    lXml.SetElementValueByParentPath("//PmtInf/Dbtr/Id/PrvtId/Othr", "Othr", iDavka, 0, "Id", "Zamestnanec" & If(OSCvID = False, "", " " & oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial?.Kmen?.OSC))
                    lXml.AddElementByParentPath("//PmtInf/Dbtr/Id/PrvtId/Othr", "SchmeNm", iDavka)
                    lXml.SetElementValueByParentPath("//PmtInf/Dbtr/Id/PrvtId/Othr/SchmeNm", "SchmeNm", iDavka, 0, "Cd", "CUST")
                Else
                    lXml.SetElementValueByParentPath("//PmtInf/Dbtr/Id/PrvtId/Othr", "Othr", iDavka, 0, "Id", "1111111111")
                    lXml.AddElementByParentPath("//PmtInf/Dbtr/Id/PrvtId/Othr", "SchmeNm", iDavka)
                    lXml.SetElementValueByParentPath("//PmtInf/Dbtr/Id/PrvtId/Othr/SchmeNm", "SchmeNm", iDavka, 0, "Cd", "TXID")
                End If
            Else
                lXml.SetElementValueByParentPath("//PmtInf/Dbtr/Id/PrvtId/Othr", "Othr", iDavka, 0, "Id", oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial?.Kmen?.RodneCislo)

                lXml.AddElementByParentPath("//PmtInf/Dbtr/Id/PrvtId/Othr", "SchmeNm", iDavka)
                lXml.SetElementValueByParentPath("//PmtInf/Dbtr/Id/PrvtId/Othr/SchmeNm", "SchmeNm", iDavka, 0, "Cd", "TXID")
            End If

        End If

        lXml.AddElementByParentPath("//PmtInf", "DbtrAcct", iDavka)
        lXml.AddElementByParentPath("//PmtInf/DbtrAcct", "Id", iDavka)
        lXml.SetElementValueByParentPath("//PmtInf/DbtrAcct/Id", "Id", iDavka, 0, "IBAN", PlatitelaUcet(eCoDatUcet.iban, eAkyTyp.typ1, 24, "0", ""))
        lXml.SetElementValueByParentPath("//PmtInf/DbtrAcct", "DbtrAcct", iDavka, 0, "Ccy", DajTypMeny(eAkyTyp.typ1))

        lXml.AddElementByParentPath("//PmtInf", "DbtrAgt", iDavka)
        lXml.AddElementByParentPath("//PmtInf/DbtrAgt", "FinInstnId", iDavka)
        lXml.SetElementValueByParentPath("//PmtInf/DbtrAgt/FinInstnId", "FinInstnId", iDavka, 0, "BIC", PlatitelaUcet(eCoDatUcet.BIC, eAkyTyp.typ1, 8, "X", ""))

        ' Option Compare Text makes this test case-insensitive. When the payer BIC starts with
        ' ING, no block-level ChrgBr is written, but each transaction still gets its own ChrgBr
        ' below.
        If PlatitelaUcet(eCoDatUcet.BIC, eAkyTyp.typ1, 8, "X", "").Substring(0, 3) = "ING" Then

        Else
            lXml.SetElementValueByParentPath("//PmtInf", "PmtInf", iDavka, 0, "ChrgBr", GeneratorHomeBankingBase.DajSlevAleboShar(ADE))
        End If


        For Each lPrikaz In lzoznamPoloziek

            ' oPolozka is set before the item-level helpers below, such as DajVarSymbl and
            ' PrijemcaUcet, which receive no item argument of their own.
            oPolozka = lPrikaz
            ' Reset for each item so an ICO found for an earlier creditor never carries over to
            ' one without it.
            lORGICO = String.Empty
            ' Every transaction goes under the first and only PmtInf, hence index 0 rather than
            ' iDavka.
            lXml.AddElementByParentPath("//PmtInf", "CdtTrfTxInf", 0)
            lXml.AddElementByParentPath("//PmtInf/CdtTrfTxInf", "PmtId", iDavka)
            ' InstrId is MCCT, the item's own date as yyMMdd and the 1-based item number padded to
            ' six digits, so the third item ends in 000003.
            lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/PmtId", "PmtId", iDavka, 0, "InstrId", "MCCT" & lPrikaz.Datum.ToString("yyMMdd") & (iDavka + 1).ToString.PadLeft(6, "0"))
            ' EndToEndId joins the variable, specific and constant symbols as /VS, /SS and /KS
            ' parts, and the constant symbol alone uses eAkyTyp.typ2. Each getter also receives a
            ' resource text carrying the item number.
            lID = "/VS" & DajVarSymbl(eAkyTyp.typ1, String.Format(My.Resources.Pro_GeneratoryHomeBanking_TransakciaC0, (iDavka + 1).ToString))
            lID &= "/SS" & DajSpecSymbl(eAkyTyp.typ1, String.Format(My.Resources.Pro_GeneratoryHomeBanking_TransakciaC0, (iDavka + 1).ToString))
            lID &= "/KS" & DajKonstSymbl(eAkyTyp.typ2, String.Format(My.Resources.Pro_GeneratoryHomeBanking_TransakciaC0, (iDavka + 1).ToString))
            lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/PmtId", "PmtId", iDavka, 0, "EndToEndId", lID)

            lXml.AddElementByParentPath("//PmtInf/CdtTrfTxInf", "Amt", iDavka)
            lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/Amt", "Amt", iDavka, 0, "InstdAmt", DajCiastku(lPrikaz.Ciastka, String.Format(My.Resources.Pro_GeneratoryHomeBanking_CiastkaPrevodovEURTransakciaC0, (iDavka + 1).ToString), eAkyTyp.typ1, 11, " ").Trim)
            ' The currency attribute comes from the item's Mena, not from the currency written as
            ' DbtrAcct/Ccy.
            lXml.AddAttributeByElementPath("//PmtInf/CdtTrfTxInf/Amt/InstdAmt", "Ccy", lPrikaz.Mena.KodMeny, iDavka)
            lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf", "CdtTrfTxInf", iDavka, 0, "ChrgBr", GeneratorHomeBankingBase.DajSlevAleboShar(ADE))


            lXml.AddElementByParentPath("//PmtInf/CdtTrfTxInf", "CdtrAgt", iDavka)
            lXml.AddElementByParentPath("//PmtInf/CdtTrfTxInf/CdtrAgt", "FinInstnId", iDavka)
            lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/CdtrAgt/FinInstnId", "FinInstnId", iDavka, 0, "BIC", PrijemcaUcet(eCoDatUcet.BIC, eAkyTyp.typ1, 11, "X", ""))

            lXml.AddElementByParentPath("//PmtInf/CdtTrfTxInf", "Cdtr", iDavka)

            ' With nezobrazovatNazvyUctov every creditor is named XXXXX. Otherwise the first
            ' source that is not Nothing wins: account name, then organization name, then the
            ' person's full name. An empty account name still wins, and when all three are missing
            ' no Nm is written.
            If nezobrazovatNazvyUctov Then
                lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/Cdtr", "Cdtr", iDavka, 0, "Nm", "XXXXX")
            Else
                If Not lPrikaz.BankovyUcetKam?.NazovBankovehoUctu Is Nothing Then
                    lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/Cdtr", "Cdtr", iDavka, 0, "Nm", DajText(lPrikaz.BankovyUcetKam?.NazovBankovehoUctu, 70))
                ElseIf Not lPrikaz.BankovyUcetKam?.Organizacia Is Nothing Then
                    lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/Cdtr", "Cdtr", iDavka, 0, "Nm", DajText(lPrikaz.BankovyUcetKam?.Organizacia?.Nazov, 70))
                ElseIf Not lPrikaz.BankovyUcetKam?.Kmen Is Nothing Then
                    lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/Cdtr", "Cdtr", iDavka, 0, "Nm", DajText(lPrikaz.BankovyUcetKam?.Kmen?.CeleMeno, 70))
                End If
            End If

            ' In structured mode a masked address means no PstlAdr at all. In AdrLine mode the
            ' country is kept and both lines become XXXXX.
            If PouzitStrukturovanuAdresu Then
                If Not nezobrazovatAdresy Then
                    PridajStrukturovanuAdresu(lXml, lXml.xmlDoc.SelectNodes("//PmtInf/CdtTrfTxInf/Cdtr").Item(iDavka), lPrikaz.BankovyUcetKam)
                End If
            Else
                lXml.AddElementByParentPath("//PmtInf/CdtTrfTxInf/Cdtr", "PstlAdr", iDavka)

                If nezobrazovatAdresy Then
                    lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/PstlAdr", "PstlAdr", iDavka, 0, "Ctry", DajAdresuStatKod(lPrikaz.BankovyUcetKam))
                    lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/PstlAdr", "PstlAdr", iDavka, 0, "AdrLine", "XXXXX")
                    lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/PstlAdr", "PstlAdr", iDavka, 1, "AdrLine", "XXXXX")
                Else
                    lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/PstlAdr", "PstlAdr", iDavka, 0, "Ctry", DajAdresuStatKod(lPrikaz.BankovyUcetKam))
                    lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/PstlAdr", "PstlAdr", iDavka, 0, "AdrLine", DajAdresuUlicaCislo(lPrikaz.BankovyUcetKam))
                    lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/PstlAdr", "PstlAdr", iDavka, 1, "AdrLine", DajAdresuMesto(lPrikaz.BankovyUcetKam))
                End If
            End If

            lXml.AddElementByParentPath("//PmtInf/CdtTrfTxInf/Cdtr", "Id", iDavka)

            ' For organization creditors the Id is the ICO, otherwise DajICOpreOrganizaciuPAM,
            ' otherwise the organization name. A number is tagged TXID and a name is tagged CUST.
            If Not lPrikaz.BankovyUcetKam.Organizacia Is Nothing Then
                lXml.AddElementByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/Id", "OrgId", iDavka)
                lXml.AddElementByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/Id/OrgId", "Othr", iPocitadloOrgTransformacia)
                If Not lPrikaz.BankovyUcetKam Is Nothing AndAlso Not lPrikaz.BankovyUcetKam.Organizacia Is Nothing Then lORGICO = lPrikaz.BankovyUcetKam.Organizacia.ICO
                If String.IsNullOrEmpty(lORGICO) Then lORGICO = DajICOpreOrganizaciuPAM(lPrikaz.BankovyUcetKam.Organizacia)
                If String.IsNullOrEmpty(lORGICO) Then

                    Dim NazovOrg As String = ""

                    ' The name is cleaned in this order, each step only when its setting is on:
                    ' diacritics first, then disallowed characters.
                    If nepouzivatDiakritiku Then
                        NazovOrg = Fw.Base.Retazce.RemoveDiacritics(lPrikaz.BankovyUcetKam.Organizacia.Nazov)
                    Else
                        NazovOrg = lPrikaz.BankovyUcetKam.Organizacia.Nazov
                    End If

                    If odstranitNepovoleneZnaky Then
                        NazovOrg = Fw.Base.Retazce.OdstranNepovoleneZnaky(NazovOrg)
                    End If

                    ' The name is cut to 35 characters only for a payer BIC starting with ING. A
                    ' 50-character name yields its first 35 there and all 50 for other banks.
                    If PlatitelaUcet(eCoDatUcet.BIC, eAkyTyp.typ1, 8, "X", "").Substring(0, 3) = "ING" Then
                        If NazovOrg.Length > 35 Then
                            lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/Id/OrgId/Othr", "Othr", iPocitadloOrgTransformacia, 0, "Id", NazovOrg.Substring(0, 35))
                        Else
                            lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/Id/OrgId/Othr", "Othr", iPocitadloOrgTransformacia, 0, "Id", NazovOrg)
                        End If
                    Else
                        lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/Id/OrgId/Othr", "Othr", iPocitadloOrgTransformacia, 0, "Id", NazovOrg)
                    End If

                    lXml.AddElementByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/Id/OrgId/Othr", "SchmeNm", iPocitadloOrgTransformacia)
                    lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/Id/OrgId/Othr/SchmeNm", "SchmeNm", iPocitadloOrgTransformacia, 0, "Cd", "CUST")

                Else
                    lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/Id/OrgId/Othr", "Othr", iPocitadloOrgTransformacia, 0, "Id", lORGICO)
                    lXml.AddElementByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/Id/OrgId/Othr", "SchmeNm", iPocitadloOrgTransformacia)
                    lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/Id/OrgId/Othr/SchmeNm", "SchmeNm", iPocitadloOrgTransformacia, 0, "Cd", "TXID")
                End If

                ' Incremented only in this branch, so it always equals the number of OrgId/Othr
                ' nodes created so far; iPocitadloKmenTransformacia does the same for PrvtId/Othr.
                iPocitadloOrgTransformacia += 1
            ElseIf Not lPrikaz.BankovyUcetKam.Kmen Is Nothing Then
                lXml.AddElementByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/Id", "PrvtId", iDavka)
                lXml.AddElementByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/Id/PrvtId", "Othr", iPocitadloKmenTransformacia)
                ' Uses the same masking as the debtor: Zamestnanec with optional OSC under CUST,
                ' ten ones under TXID, or the real RodneCislo under TXID.
                If nezobrazovatRodneCisla Then
                    If lPrikaz.BankovyUcetKam?.Kmen?.OSC > 0 Then
                        lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/Id/PrvtId/Othr", "Othr", iPocitadloKmenTransformacia, 0, "Id", "Zamestnanec" & If(OSCvID = False, "", " " & lPrikaz.BankovyUcetKam?.Kmen?.OSC))
                        lXml.AddElementByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/Id/PrvtId/Othr", "SchmeNm", iPocitadloKmenTransformacia)
                        lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/Id/PrvtId/Othr/SchmeNm", "SchmeNm", iPocitadloKmenTransformacia, 0, "Cd", "CUST")
                    Else
                        lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/Id/PrvtId/Othr", "Othr", iPocitadloKmenTransformacia, 0, "Id", "1111111111")
                        lXml.AddElementByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/Id/PrvtId/Othr", "SchmeNm", iPocitadloKmenTransformacia)
                        lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/Id/PrvtId/Othr/SchmeNm", "SchmeNm", iPocitadloKmenTransformacia, 0, "Cd", "TXID")
                    End If
                Else
                    lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/Id/PrvtId/Othr", "Othr", iPocitadloKmenTransformacia, 0, "Id", lPrikaz.BankovyUcetKam?.Kmen?.RodneCislo)
                    lXml.AddElementByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/Id/PrvtId/Othr", "SchmeNm", iPocitadloKmenTransformacia)
                    lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/Cdtr/Id/PrvtId/Othr/SchmeNm", "SchmeNm", iPocitadloKmenTransformacia, 0, "Cd", "TXID")
                End If
                iPocitadloKmenTransformacia += 1
            End If

            lXml.AddElementByParentPath("//PmtInf/CdtTrfTxInf", "CdtrAcct", iDavka)
            lXml.AddElementByParentPath("//PmtInf/CdtTrfTxInf/CdtrAcct", "Id", iDavka)
            ' The last argument is a resource text carrying the 1-based transaction number, passed
            ' to PrijemcaUcet along with the IBAN request.
            lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/CdtrAcct/Id", "Id", iDavka, 0, "IBAN", PrijemcaUcet(eCoDatUcet.iban, eAkyTyp.typ1, 24, "0", String.Format(My.Resources.Pro_GeneratoryHomeBanking_CisloTransakcie, (iDavka + 1).ToString)))

            lXml.AddElementByParentPath("//PmtInf/CdtTrfTxInf", "RmtInf", iDavka)

            Dim ucel As String = DajText(lPrikaz.Ucel, 140)


            ' An empty purpose is replaced. With PridatNazovVlastnejOrganizacieDoPrikazovNaUhradu
            ' set, it becomes the creditor organization name, " - " and the own organization name.
            ' The creditor part gets a limit of 140 minus the own name length minus 3 for the
            ' separator, so a 20-character own name leaves 117. Otherwise the own organization
            ' name alone is used.
            If String.IsNullOrEmpty(ucel) = True Then

                If ADE.Nastavenia.GlobalOasis.PridatNazovVlastnejOrganizacieDoPrikazovNaUhradu = True Then
                    ucel = DajText(lPrikaz.BankovyUcetKam?.Organizacia?.Nazov, 140 - DajVlastnuOrgNazov.Length - 3) & String.Format(" - {0}", DajVlastnuOrgNazov)
                Else
                    ucel = DajText(CType(oPrikazHB.oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Nazov, 140)
                End If

            End If


            lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf/RmtInf", "RmtInf", iDavka, 0, "Ustrd", ucel)
            ' Incremented last, after every node of this item has been addressed with the current
            ' value; moving it earlier would point the item's values at nodes that do not exist
            ' yet.
            iDavka += 1
        Next

    End Sub

End Class
