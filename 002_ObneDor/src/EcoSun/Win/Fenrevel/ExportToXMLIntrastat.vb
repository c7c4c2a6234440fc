' Builds an Intrastat declaration XML from one tIntrastat source object and the own organization's
' settings, then works out the path where the result should be placed. RozhodniAkyXml is the entry
' point: it caches the source and the lAke code in fields, sets up the FenrevelIntrastat xml/xsd
' template through the base class, and calls IntrastatXml2016. That method fills the envelope,
' party and declaration header and calls IntrastatXml2016Riadky to append one Item per row of
' MainCollection. Only after that does it write the line totals, taken from the counter the row
' pass leaves behind. Code 331 selects flowCode D, the VE file prefix and partnerID; any other
' code gives flowCode A and the PE prefix.
Option Compare Text
Imports Elcomm
Imports System.Xml
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Namespace EcoSun.Win.Fenrevel
Public Class ExportToXmlIntrastat
    Inherits ExportToXML
    Dim tempUserDirectory As String
    ''' <summary>
    ''' Source declaration, cast from sourceObject; its ReferencePeriod feeds the header and file
    ''' name, and the first four characters of ReferencePeriod_RokMesiac give the year used in the
    ''' row rules.
    ''' </summary>
    Dim lIntrastatVykaz As tIntrastat
    ''' <summary>
    ''' pocetKodov counts the rows written and is also the zero-based index of the current Item.
    ''' llake keeps lAke for the whole export because the header, the rows and the file naming read
    ''' it instead of a parameter.
    ''' </summary>
    Dim poradoveCislo, pocetKodov, llake As Integer
    Sub New(ByVal lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Sub RozhodniAkyXml(lAke As Integer, ByVal lNeprepisuj As Boolean)
        ' Without a selected declaration nothing is initialized or written.
        If sourceObject Is Nothing Then Exit Sub
        lIntrastatVykaz = CType(sourceObject, tIntrastat)
        Dim lpodpis, lZdroj As String
        lpodpis = ""
        lZdroj = ""
        ' Stored before anything is built so that IntrastatXml2016 and the row pass, which read
        ' llake, use the same code.
        llake = lAke

        lZdroj = "FenrevelIntrastat"
        ' The same template name serves as source and target for both the xml and the xsd;
        ' lNeprepisuj is passed on unchanged.
        InicializujParametre("FenrevelIntrastat", tempUserDirectory, lZdroj + ".xml", lZdroj + ".xsd", lZdroj + ".xml", lZdroj + ".xsd", lAke, lNeprepisuj)

        IntrastatXml2016(lAke)
    End Sub

    ''' <summary>
    ''' Appends one Declaration/Item per row and fills it. Every element is first added and then
    ''' addressed with the same pocetKodov index, so the counter must advance only at the end of the
    ''' loop body.
    ''' </summary>
    Protected Friend Sub IntrastatXml2016Riadky()
        Dim lSquantity As String = ""
        ' Reset so that a repeated export numbers items from the start again and the totals
        ' written afterwards match this run.
        pocetKodov = 0
        Dim CN8IletoInt As Boolean = True
        Dim lZoraditPodlaMnozstva As New SortingCollection()
        lZoraditPodlaMnozstva.Add(New SortProperty("InvoiceAmont_Suma", DevExpress.Xpo.DB.SortingDirection.Descending))
        Dim lRiadok As tIntrastat
        For Each lRiadok In MainCollection
            lXml.AddElementByParentIndex("Declaration", "Item", pocetKodov)
            ' itemNumber is one-based: the third row has pocetKodov 2 and gets "3".
            lXml.SetElementValueByParentPath("//Envelope/Declaration/Item", "Item", pocetKodov, 0, "itemNumber", Format(pocetKodov + 1, "").ToString)

            lXml.AddElementByParentIndex("Item", "CN8", pocetKodov)
            lXml.SetElementValueByParentPath("//Envelope/Declaration/Item/CN8", "CN8", pocetKodov, 0, "CN8Code", lRiadok.CN8Code_colnySadzobnik)
            ' Rows with CN8 code 99500000 keep their item structure but get empty values for
            ' origin, mass, quantity, transaction, transport, region and delivery terms.
            If lRiadok.CN8Code_colnySadzobnik = "99500000" Then CN8IletoInt = False Else CN8IletoInt = True
            lXml.SetElementValueByParentPath("//Envelope/Declaration/Item/CN8", "CN8", pocetKodov, 0, "SUCode", "ZZZ")

            lXml.SetElementValueByParentPath("//Envelope/Declaration/Item", "Item", pocetKodov, 0, "goodsDescription", lRiadok.GoodsDescription_colnySadzobnik)


            ' MSConsDestCode_Stat must be at least two characters long, or Substring throws.
            lXml.SetElementValueByParentPath("//Envelope/Declaration/Item", "Item", pocetKodov, 0, "MSConsDestCode", lRiadok.MSConsDestCode_Stat.Substring(0, 2))
            ' VB Or evaluates both sides, so the period must start with a four-digit year even
            ' when llake is 334. Example: period 2021 with 331 writes no countryOfOriginCode, and
            ' with 334 it writes one.
            If llake = 334 Or CType(lIntrastatVykaz.ReferencePeriod_RokMesiac.Substring(0, 4), Decimal) >= 2022 Then
                If CN8IletoInt Then
                    lXml.SetElementValueByParentPath("//Envelope/Declaration/Item", "Item", pocetKodov, 0, "countryOfOriginCode", lRiadok.CountryOfOriginCode_Krajina.Substring(0, 2))
                Else
                    lXml.SetElementValueByParentPath("//Envelope/Declaration/Item", "Item", pocetKodov, 0, "countryOfOriginCode", "")
                End If
            End If

            If CN8IletoInt Then
                ' Mass below 1 is reported as 1. Otherwise it is rounded half away from zero, so
                ' 2.5 becomes 3.
                If lRiadok.NetMass_Hmotnost < 1 Then
                    lXml.SetElementValueByParentPath("//Envelope/Declaration/Item", "Item", pocetKodov, 0, "netMass", "1")
                Else
                    lXml.SetElementValueByParentPath("//Envelope/Declaration/Item", "Item", pocetKodov, 0, "netMass", Format(Math.Round(lRiadok.NetMass_Hmotnost, 0, MidpointRounding.AwayFromZero), "").ToString)
                End If
                lXml.SetElementValueByParentPath("//Envelope/Declaration/Item", "Item", pocetKodov, 0, "quantityInSU", Format(Math.Round(lRiadok.QuantityInSU_Mnozstvo, 0, MidpointRounding.AwayFromZero), "").ToString)

            Else
                lXml.SetElementValueByParentPath("//Envelope/Declaration/Item", "Item", pocetKodov, 0, "netMass", "")
                lXml.SetElementValueByParentPath("//Envelope/Declaration/Item", "Item", pocetKodov, 0, "quantityInSU", "")

            End If

            ' Any amount with absolute value below 1 becomes "1", so 0.4 and -0.6 both give "1",
            ' while 12.5 rounds to "13".
            If lRiadok.InvoiceAmont_Suma = 0 Or Math.Abs(lRiadok.InvoiceAmont_Suma) < 1 Then
                lXml.SetElementValueByParentPath("//Envelope/Declaration/Item", "Item", pocetKodov, 0, "invoicedAmount", "1")
            Else
                lXml.SetElementValueByParentPath("//Envelope/Declaration/Item", "Item", pocetKodov, 0, "invoicedAmount", Format(Math.Round(lRiadok.InvoiceAmont_Suma, 0, MidpointRounding.AwayFromZero), "").ToString)

            End If


            If CN8IletoInt Then
                lXml.AddElementByParentIndex("Item", "NatureOfTransaction", pocetKodov)
                ' NatureOfTransaction_DruhObchodu needs at least three characters: A takes index 0
                ' and B takes index 2, skipping the character at index 1.
                lXml.SetElementValueByParentPath("//Envelope/Declaration/Item/NatureOfTransaction", "NatureOfTransaction", pocetKodov, 0, "natureOfTransactionACode", lRiadok.NatureOfTransaction_DruhObchodu.Substring(0, 1))
                lXml.SetElementValueByParentPath("//Envelope/Declaration/Item/NatureOfTransaction", "NatureOfTransaction", pocetKodov, 0, "natureOfTransactionBCode", lRiadok.NatureOfTransaction_DruhObchodu.Substring(2, 1))
                lXml.SetElementValueByParentPath("//Envelope/Declaration/Item", "Item", pocetKodov, 0, "modeOfTransportCode", lRiadok.ModeOfTransportCode_Doprava)
                lXml.SetElementValueByParentPath("//Envelope/Declaration/Item", "Item", pocetKodov, 0, "regionCode", lRiadok.RegionCode_Region)
                lXml.AddElementByParentIndex("Item", "DeliveryTerms", pocetKodov)
                lXml.SetElementValueByParentPath("//Envelope/Declaration/Item/DeliveryTerms", "DeliveryTerms", pocetKodov, 0, "TODCode", lRiadok.TODCode_DodaciePodmienky)
            Else
                ' The elements are still created with empty values, so every Item has the same
                ' shape whatever its CN8 code.
                lXml.AddElementByParentIndex("Item", "NatureOfTransaction", pocetKodov)
                lXml.SetElementValueByParentPath("//Envelope/Declaration/Item/NatureOfTransaction", "NatureOfTransaction", pocetKodov, 0, "natureOfTransactionACode", "")
                lXml.SetElementValueByParentPath("//Envelope/Declaration/Item/NatureOfTransaction", "NatureOfTransaction", pocetKodov, 0, "natureOfTransactionBCode", "")
                lXml.SetElementValueByParentPath("//Envelope/Declaration/Item", "Item", pocetKodov, 0, "modeOfTransportCode", "")
                lXml.SetElementValueByParentPath("//Envelope/Declaration/Item", "Item", pocetKodov, 0, "regionCode", "")
                lXml.AddElementByParentIndex("Item", "DeliveryTerms", pocetKodov)
                lXml.SetElementValueByParentPath("//Envelope/Declaration/Item/DeliveryTerms", "DeliveryTerms", pocetKodov, 0, "TODCode", "")
            End If
            ' partnerID appears only when the code is 331 and the year is 2022 or later. And also
            ' evaluates the year parse for every code.
            If llake = 331 And CType(lIntrastatVykaz.ReferencePeriod_RokMesiac.Substring(0, 4), Decimal) >= 2022 Then
                lXml.SetElementValueByParentPath("//Envelope/Declaration/Item", "Item", pocetKodov, 0, "partnerID", lRiadok.PartnerID_ICDPH)
            End If
            ' Advanced last so that every element of this row used the same index.
            pocetKodov += 1
        Next
    End Sub

    ''' <summary>
    ''' Fills the declaration header around the rows and finally sets VyslednaCielovaCesta. It reads
    ''' llake and lIntrastatVykaz, so RozhodniAkyXml must have set them before this is called.
    ''' </summary>
    Friend Sub IntrastatXml2016(ByVal lAke As Integer)
        ' A negative error state, which the base class presumably sets during initialization,
        ' stops the export before anything is written.
        If ChybaPriTvorbeXML < 0 Then Exit Sub
        Dim lNastavenia As NastaveniaEcoSun = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia
        Dim lDanovyUrad As tDanovyUrad = lNastavenia.Global.VlastnaOrganizacia.DanovyUrad
        Dim lIcOrganizacie As tOrganizacia = lNastavenia.Global.VlastnaOrganizacia

        Dim lPartyId As String = lIcOrganizacie.ICDPH
        Dim len As Integer = If(lIcOrganizacie.ICDPH Is Nothing, 0, lIcOrganizacie.ICDPH.Length)
        Dim lIco As String = If(len < 2, "", lIcOrganizacie.ICDPH.Substring(2, len - 2))
        Dim lIcOrganizacie_ICDPHSlovensky As String = ""
        ' envelopeId is the current date and time turned into a string, so its format follows the
        ' current culture.
        lXml.SetElementValueByParentPath("//Envelope", "envelopeId", 0, 0, "envelopeId", CStr(Now))

        lXml.SetElementValueByParentIndex("DateTime", 0, "date", Now.Date.ToString("yyyy-MM-dd"))
        ' Keeps only the first eight characters of the time of day, hh:mm:ss, and drops the
        ' fractional seconds.
        lXml.SetElementValueByParentIndex("DateTime", 0, "time", Now.TimeOfDay.ToString.Substring(0, 8))

        lXml.SetElementValueByParentIndex("Party", 0, "partyId", lPartyId)
        lXml.SetElementValueByParentIndex("Party", 0, "organizationUnit", "")
        lXml.SetElementValueByParentIndex("Party", 0, "partyName", lIcOrganizacie.Nazov)

        lXml.SetElementValueByParentPath("//Envelope/Party/Address", "Address", 0, 0, "streetName", lIcOrganizacie.PostovaAdresa.Ulica)
        lXml.SetElementValueByParentPath("//Envelope/Party/Address", "Address", 0, 0, "postalCode", lIcOrganizacie.PostovaAdresa.PSC)
        lXml.SetElementValueByParentPath("//Envelope/Party/Address", "Address", 0, 0, "cityName", lIcOrganizacie.PostovaAdresa.Mesto)

        lXml.SetElementValueByParentIndex("Declaration", 0, "declarationId", "1")
        lXml.SetElementValueByParentIndex("Declaration", 0, "referencePeriod", lIntrastatVykaz.ReferencePeriod)

        lXml.SetElementValueByParentIndex("Declaration", 0, "PSIId", lPartyId)
        lXml.SetElementValueByParentIndex("Declaration", 0, "organizationUnit", "")

        lXml.SetElementValueByParentPath("//Envelope/Declaration/Party", "Party", 0, 0, "partyId", lPartyId)
        lXml.SetElementValueByParentPath("//Envelope/Declaration/Party", "Party", 0, 0, "organizationUnit", "000")
        lXml.SetElementValueByParentPath("//Envelope/Declaration/Party", "Party", 0, 0, "partyName", lIcOrganizacie.Nazov)

        ' The declarant's street joins the street with the two house numbers, for example Ulica
        ' "Main", Supisne "12" and Orientacne "3" give "Main 12/3". The envelope party above uses
        ' the street alone.
        lXml.SetElementValueByParentPath("//Envelope/Declaration/Party/Address", "Party/Address", 0, 0, "streetName", lIcOrganizacie.PostovaAdresa.Ulica & " " & lIcOrganizacie.PostovaAdresa.Supisne & "/" & lIcOrganizacie.PostovaAdresa.Orientacne)
        lXml.SetElementValueByParentPath("//Envelope/Declaration/Party/Address", "Party/Address", 0, 0, "postalCode", lIcOrganizacie.PostovaAdresa.PSC)
        lXml.SetElementValueByParentPath("//Envelope/Declaration/Party/Address", "Party/Address", 0, 0, "cityName", lIcOrganizacie.PostovaAdresa.Mesto)

        lXml.SetElementValueByParentPath("//Envelope/Declaration/Party/ContactPerson", "Party/ContactPerson", 0, 0, "contactPersonName", "")
        lXml.SetElementValueByParentPath("//Envelope/Declaration/Party/ContactPerson/Address", "Party/ContactPerson/Address", 0, 0, "streetName", "")
        lXml.SetElementValueByParentPath("//Envelope/Declaration/Party/ContactPerson/Address", "Party/ContactPerson/Address", 0, 0, "phoneNumber", "")
        lXml.SetElementValueByParentPath("//Envelope/Declaration/Party/ContactPerson/Address", "Party/ContactPerson/Address", 0, 0, "faxNumber", "")
        lXml.SetElementValueByParentPath("//Envelope/Declaration/Party/ContactPerson/Address", "Party/ContactPerson/Address", 0, 0, "e-mail", "")

        lXml.SetElementValueByParentPath("//Envelope/Declaration/Function", "functionCode", 0, 0, "functionCode", "O")

        lXml.SetElementValueByParentIndex("Declaration", 0, "declarationTypeCode", "1")

        ' The same 331 test later picks the VE or PE file prefix.
        If llake = 331 Then
            lXml.SetElementValueByParentIndex("Declaration", 0, "flowCode", "D")
        Else
            lXml.SetElementValueByParentIndex("Declaration", 0, "flowCode", "A")
        End If
        lXml.SetElementValueByParentIndex("Declaration", 0, "currencyCode", "EUR")
        ' Must run before the totals, because pocetKodov is only valid after the row pass.
        IntrastatXml2016Riadky()
        lXml.SetElementValueByParentIndex("Declaration", 0, "totalNumberLines", CStr(pocetKodov))
        lXml.SetElementValueByParentIndex("Declaration", 0, "totalNumberDetailedLines", CStr(pocetKodov))
        lXml.SetElementValueByParentIndex("Envelope", 0, "numberOfDeclarations", "1")

        ' Empty xmlns attributes are removed before the document is saved.
        lXml.RemoveEmptyAttributesXmlns()
        lXml.SaveXML()
        ' The target is the configured Intrastat directory plus a name built from the flow prefix
        ' and the reference period.
        VyslednaCielovaCesta = lNastavenia.GlobalOasis.IntrastatAdresar

        If VyslednaCielovaCesta <> "" Then
            If llake = 331 Then
                VyslednaCielovaCesta += "\Intrastat_VE_" & lIntrastatVykaz.ReferencePeriod & ".xml"
            Else
                VyslednaCielovaCesta += "\Intrastat_PE_" & lIntrastatVykaz.ReferencePeriod & ".xml"
            End If
        Else
            ' Marker value used in place of a path when no directory is configured.
            VyslednaCielovaCesta = "NeexistujeAdresar"

        End If
    End Sub
End Class
End Namespace
