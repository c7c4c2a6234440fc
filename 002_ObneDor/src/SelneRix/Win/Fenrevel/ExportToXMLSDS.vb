' Builds an XML list of SDS packages from the sales documents in MainCollection that are not yet
' flagged as sent, saves it, and works out the final target path. VytvorXML sets up the base
' export parameters and then calls SDS_XmlVE. SDS_XmlVE calls SDSXmlRiadky, which adds one Package
' per unsent document and fills it through invoiceHeader (sender, receiver, cash on delivery) and
' invoiceDetail (rows). All three methods address the current Package through the shared index
' pocetKodov, so it must hold the right value before each call. Option Compare Text makes every
' string comparison here case-insensitive.
Option Compare Text

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo


Namespace SelneRix.Win.Fenrevel
''' <summary>
''' Relies on ExportToXML for lXml, MainCollection, SourceObject, ChybaPriTvorbeXML and
''' VyslednaCielovaCesta; none of them is declared here.
''' </summary>
Public Class ExportToXmlSDS
    Inherits ExportToXML

    ''' <summary>
    ''' Passed to InicializujParametre in VytvorXML as the working directory.
    ''' </summary>
    Private tempUserDirectory As String
    Private lPohodaVE As tDokladVE

    Private poradoveCislo As Integer
    ''' <summary>
    ''' Zero-based index of the Package being written. SDSXmlRiadky resets it to 0, invoiceHeader
    ''' and invoiceDetail read it as the parent index, and it moves on only after both have run for
    ''' a document.
    ''' </summary>
    Private pocetKodov As Integer
    Private llake As Integer

    ''' <summary>
    ''' Folder given to the constructor. It is used only after the save, to build
    ''' VyslednaCielovaCesta.
    ''' </summary>
    Private DirPohoda As String

    ''' <summary>
    ''' The base constructor receives the application data; the export folder is kept for SDS_XmlVE.
    ''' </summary>
    Sub New(ByVal lAplikaciaData As AplikaciaData, ByVal lDirPohoda As String)
        MyBase.New(lAplikaciaData)
        DirPohoda = lDirPohoda
    End Sub
    ''' <summary>
    ''' Entry point for the export. It initializes the XML, XSD and file names in the base class and
    ''' then builds and saves the document.
    ''' </summary>
    Sub VytvorXML()
        ' With no SourceObject nothing is initialized or written, and VyslednaCielovaCesta is left
        ' as it was.
        If IsNothing(SourceObject) Then Exit Sub
        Dim nazovSuboru As String = ""
        Dim prefix As String = ""
        ' Concatenating vbNullString adds nothing, so the prefix is just "SDS_xml". It names the
        ' source and the target XML and XSD files alike.
        prefix = vbNullString + "SDS_xml"
        MyBase.InicializujParametre("SDS_xml", tempUserDirectory, prefix + ".xml", prefix + ".xsd", prefix + ".xml", prefix + ".xsd", 0, False)
        SDS_XmlVE()
    End Sub
    ''' <summary>
    ''' Fills, cleans and saves the XML, then sets the final path that is reported to callers.
    ''' </summary>
    Friend Sub SDS_XmlVE()
        ' A negative ChybaPriTvorbeXML marks a failed initialization. The method then stops before
        ' any document is flagged as sent and before VyslednaCielovaCesta is set.
        If Not (ChybaPriTvorbeXML >= 0) Then Exit Sub
        SDSXmlRiadky()
        ' Empty xmlns attributes are stripped before SaveXML, so they do not reach the saved file.
        lXml.RemoveEmptyAttributesXmlns()
        lXml.SaveXML(True)

        ' The saved file is read back and written out again through Subory. This only happens when
        ' the file really exists.
        If My.Computer.FileSystem.FileExists(DajCielovySuborNazovXML()) Then
            Dim lPom As String = Subory.FileToStr(DajCielovySuborNazovXML())
            Subory.StrToFile(lPom, DajCielovySuborNazovXML(), False, "")
        End If

        ' The date parts are unpadded integers. If DirPohoda is X and the export runs on day 5 of
        ' month 3, the path becomes X\SDS_zasielky_<year>_3_5.xml, and a second run on the same
        ' day produces the same name.
        VyslednaCielovaCesta = DirPohoda
        If VyslednaCielovaCesta <> "" Then
            VyslednaCielovaCesta += "\SDS_zasielky_" + Now.Year.ToString + "_" + Now.Month.ToString + "_" + Now.Day.ToString + ".xml"
        Else
            ' With no folder configured, a message is stored in the path variable instead of a
            ' path, so callers must not treat this value as a file name without checking it.
            VyslednaCielovaCesta = "Neexistuje Adresa pre ulozenie XMl-suboru"
        End If
    End Sub
    ''' <summary>
    ''' Appends one Package per unsent document. Each Package gets its header fields and a rows
    ''' container with one row per stock item.
    ''' </summary>
    Protected Friend Sub SDSXmlRiadky()
        Dim spis As String = ""
        pocetKodov = 0

        ' Running row counter passed by reference to both helpers. invoiceDetail keeps increasing
        ' it across all documents, so it does not restart per package.
        Dim orderLines As Integer = 0
        Dim poradieZosort As New SortingCollection()
        poradieZosort.Add(New SortProperty("CisloFa", DevExpress.Xpo.DB.SortingDirection.Descending))
        For Each lDokladVEsource As tDokladVE In MainCollection
            ' Documents already flagged are skipped, so repeated exports send each document only
            ' once.
            If lDokladVEsource.SdsPoslane Then Continue For
            ' The Package node must exist at index pocetKodov before invoiceHeader runs, because
            ' every header field is written by that index.
            lXml.AddElementByParentIndex("ArrayOfPackage", "Package", pocetKodov)
            invoiceHeader(lDokladVEsource, orderLines)
            ' The rows container is added after the header, so it follows the header fields, and
            ' it must exist before invoiceDetail adds row children to it.
            lXml.AddElementByParentIndex("Package", "rows", pocetKodov)
            invoiceDetail(lDokladVEsource, orderLines)
            ' The index moves to the next Package only after both helpers have finished with this
            ' one.
            pocetKodov += 1
            ' The sent flag is committed through each document's own Uow inside the loop. This
            ' happens before SaveXML in SDS_XmlVE writes the file.
            lDokladVEsource.SdsPoslane = True
            lDokladVEsource.Uow.CommitChanges()
        Next lDokladVEsource


    End Sub

    ''' <summary>
    ''' Writes the fixed package settings, the sender, the receiver and any cash-on-delivery service
    ''' into the Package at pocetKodov.
    ''' </summary>
    Public Sub invoiceHeader(ByVal riadokHeader As tDokladVE, ByRef indexPolozky As Integer)
        ' Sender data comes from the application's own organization in the global settings, not
        ' from the document.
        Dim nastaveniaApp As NastaveniaSelneRix = CType(Uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia
        Dim lDanovyUrad As tDanovyUrad = nastaveniaApp.Global.VlastnaOrganizacia.DanovyUrad
        Dim lcomp As tOrganizacia = nastaveniaApp.Global.VlastnaOrganizacia
        ' Constant package settings are written the same way for every document.
        lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "isCargo", "1")
        lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "back", "0")
        lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "payType", "1")
        lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "customerReference", "pneumatiky")
        'údaje o odoslaní
        lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "sendName", ZnakyBezDiakritiky(SpecZnakyDoXML(lcomp.Nazov)))
        lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "sendStreet", If(IsNothing(lcomp.FakturacnaAdresa), "", ZnakyBezDiakritiky(SpecZnakyDoXML(lcomp.FakturacnaAdresa.UlicaPlusCislo))))
        lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "sendStreetNumOri", "")
        lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "sendStreetNumDesc", "")
        lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "sendCity", If(IsNothing(lcomp.FakturacnaAdresa), "", ZnakyBezDiakritiky(SpecZnakyDoXML(lcomp.FakturacnaAdresa.Mesto))))
        lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "sendZipCode", If(IsNothing(lcomp.FakturacnaAdresa), "", ZnakyBezDiakritiky(SpecZnakyDoXML(lcomp.FakturacnaAdresa.PSC))))
        ' The country falls back to "SK" when the billing address, its Stat or its Skratka2 is
        ' missing.
        lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "sendCountry", If(IsNothing(lcomp.FakturacnaAdresa), "SK", If(IsNothing(lcomp.FakturacnaAdresa.Stat), "SK", ZnakyBezDiakritiky(SpecZnakyDoXML(If(IsNothing(lcomp.FakturacnaAdresa.Stat.Skratka2), "SK", lcomp.FakturacnaAdresa.Stat.Skratka2))))))
        lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "sendContactName", If(IsNothing(lcomp.HlavnaOsoba), "", ZnakyBezDiakritiky(SpecZnakyDoXML(lcomp.HlavnaOsoba.CeleMenoBezFunkcie))))
        ' The phone prefers the company mobile, then the company phone. Only when the company has
        ' neither is the main contact person's mobile used; with no person or mobile the value is
        ' empty.
        If Not IsNothing(lcomp.Telefon) Or Not IsNothing(lcomp.Mobil) Then
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "sendContactPhone", If(Not IsNothing(lcomp.Mobil), ZnakyBezDiakritiky(SpecZnakyDoXML(lcomp.Mobil.Cislo)), If(Not IsNothing(lcomp.Telefon), ZnakyBezDiakritiky(SpecZnakyDoXML(lcomp.Telefon.Cislo)), "")))
        Else
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "sendContactPhone", If(IsNothing(lcomp.HlavnaOsoba), "", If(IsNothing(lcomp.HlavnaOsoba.Mobil), "", ZnakyBezDiakritiky(SpecZnakyDoXML(lcomp.HlavnaOsoba.Mobil.Cislo)))))
        End If

        ' The email is the company mail when one is set. Otherwise it is the main person's mail,
        ' or empty when that person or their mail is missing.
        If Not IsNothing(lcomp.Mail) Then
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "sendContactEmail", If(Not IsNothing(lcomp.Mail), ZnakyBezDiakritiky(SpecZnakyDoXML(lcomp.Mail.Cislo)), If(IsNothing(lcomp.HlavnaOsoba.Mail), "", ZnakyBezDiakritiky(SpecZnakyDoXML(lcomp.HlavnaOsoba.Mail.Cislo)))))
        Else
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "sendContactEmail", If(IsNothing(lcomp.HlavnaOsoba), "", If(IsNothing(lcomp.HlavnaOsoba.Mail), "", ZnakyBezDiakritiky(SpecZnakyDoXML(lcomp.HlavnaOsoba.Mail.Cislo)))))
        End If
        lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "sendPP", "0")
        lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "sendOrgId", SpecZnakyDoXML(lcomp.ICO))
        lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "sendOrgVatId", SpecZnakyDoXML(lcomp.ICDPH))
        lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "usePrintSend", "0")
        'Udaje o dodaní
        If IsNothing(riadokHeader.AdresaDorucenia) Then
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recName", ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.OrganizaciaNazov)))
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recStreet", If(IsNothing(riadokHeader.FakturacnaAdresa), "", ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.FakturacnaAdresa.UlicaPlusCislo))))
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recStreetNumOri", "")
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recStreetNumDesc", "")
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recCity", If(IsNothing(riadokHeader.FakturacnaAdresa), "", ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.FakturacnaAdresa.Mesto))))
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recZipCode", If(IsNothing(riadokHeader.FakturacnaAdresa), "", ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.FakturacnaAdresa.PSC))))
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recCountry", If(IsNothing(riadokHeader.FakturacnaAdresa), "SK", If(IsNothing(riadokHeader.FakturacnaAdresa.Stat), "SK", ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.FakturacnaAdresa.Stat.Skratka2)))))
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recContactName", If(IsNothing(riadokHeader.Organizacia.HlavnaOsoba), "", ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.Organizacia.HlavnaOsoba.CeleMenoBezFunkcie))))
            If Not IsNothing(riadokHeader.Organizacia.Mail) Then
                lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recContactEmail", If(Not IsNothing(riadokHeader.Organizacia.Mail), ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.Organizacia.Mail.Cislo)), If(IsNothing(riadokHeader.Organizacia.HlavnaOsoba.Mail), "", ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.Organizacia.HlavnaOsoba.Mail.Cislo)))))
            Else
                lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recContactEmail", If(IsNothing(riadokHeader.Organizacia.HlavnaOsoba), "", If(IsNothing(riadokHeader.Organizacia.HlavnaOsoba.Mail), "", ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.Organizacia.HlavnaOsoba.Mail.Cislo)))))
            End If
            If Not IsNothing(riadokHeader.Organizacia.Telefon) Or Not IsNothing(riadokHeader.Organizacia.Mobil) Then
                lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recContactPhone", If(Not IsNothing(riadokHeader.Organizacia.Mobil), ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.Organizacia.Mobil.Cislo)), If(Not IsNothing(riadokHeader.Organizacia.Telefon), ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.Organizacia.Telefon.Cislo)), "")))
            Else
                lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recContactPhone", If(IsNothing(riadokHeader.Organizacia.HlavnaOsoba), "", If(IsNothing(riadokHeader.Organizacia.HlavnaOsoba.Mobil), "", ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.Organizacia.HlavnaOsoba.Mobil.Cislo)))))
            End If
        Else
            'udaje o doruceni adresa dorucenia
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recName", If(Not IsNothing(riadokHeader.AdresaDorucenia.Prevadzka), ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.AdresaDorucenia.Prevadzka.Nazov)), ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.OrganizaciaNazov))))
            ' With a delivery address, the name is the Prevadzka name when one is attached and the
            ' organization name otherwise. Street, city and zip come from the delivery address.
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recStreet", If(IsNothing(riadokHeader.AdresaDorucenia), "", ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.AdresaDorucenia.UlicaPlusCislo))))
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recStreetNumOri", "")
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recStreetNumDesc", "")
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recCity", If(IsNothing(riadokHeader.AdresaDorucenia), "", ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.AdresaDorucenia.Mesto))))
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recZipCode", If(IsNothing(riadokHeader.AdresaDorucenia), "", ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.AdresaDorucenia.PSC))))
            ' The receiver country defaults to "SK" only when the delivery address or its Stat is
            ' missing.
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recCountry", If(IsNothing(riadokHeader.AdresaDorucenia), "SK", If(IsNothing(riadokHeader.AdresaDorucenia.Stat), "SK", ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.AdresaDorucenia.Stat.Skratka2)))))
            ' When a Prevadzka is attached, its main person, mail and phone are the receiver
            ' contacts. They use the same mobile-then-phone and company-then-person order as the
            ' sender.
            If Not IsNothing(riadokHeader.AdresaDorucenia.Prevadzka) Then
                lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recContactName", If(IsNothing(riadokHeader.AdresaDorucenia.Prevadzka), "", If(IsNothing(riadokHeader.AdresaDorucenia.Prevadzka.HlavnaOsoba), "", ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.AdresaDorucenia.Prevadzka.HlavnaOsoba.CeleMenoBezFunkcie)))))
                If Not IsNothing(riadokHeader.AdresaDorucenia.Prevadzka.Mail) Then
                    lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recContactEmail", If(Not IsNothing(riadokHeader.AdresaDorucenia.Prevadzka.Mail), ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.AdresaDorucenia.Prevadzka.Mail.Cislo)), If(IsNothing(riadokHeader.AdresaDorucenia.Prevadzka.HlavnaOsoba.Mail), "", ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.AdresaDorucenia.Prevadzka.HlavnaOsoba.Mail.Cislo)))))
                Else
                    lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recContactEmail", If(IsNothing(riadokHeader.AdresaDorucenia.Prevadzka.HlavnaOsoba), "", If(IsNothing(riadokHeader.AdresaDorucenia.Prevadzka.HlavnaOsoba.Mail), "", ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.AdresaDorucenia.Prevadzka.HlavnaOsoba.Mail.Cislo)))))
                End If

                If Not IsNothing(riadokHeader.AdresaDorucenia.Prevadzka.Telefon) Or Not IsNothing(riadokHeader.AdresaDorucenia.Prevadzka.Mobil) Then
                    lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recContactPhone", If(Not IsNothing(riadokHeader.AdresaDorucenia.Prevadzka.Mobil), ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.AdresaDorucenia.Prevadzka.Mobil.Cislo)), If(Not IsNothing(riadokHeader.AdresaDorucenia.Prevadzka.Telefon), ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.AdresaDorucenia.Prevadzka.Telefon.Cislo)), "")))
                Else
                    lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recContactPhone", If(IsNothing(riadokHeader.AdresaDorucenia.Prevadzka.HlavnaOsoba), "", If(IsNothing(riadokHeader.AdresaDorucenia.Prevadzka.HlavnaOsoba.Mobil), "", ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.AdresaDorucenia.Prevadzka.HlavnaOsoba.Mobil.Cislo)))))
                End If

            Else
                ' Without a Prevadzka, the contact name is the organization main person's
                ' CeleMeno. It is written as it is, without the character filters used elsewhere.
                lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recContactName", If(IsNothing(riadokHeader.AdresaDorucenia.Prevadzka), If(Not IsNothing(riadokHeader.Organizacia.HlavnaOsoba), riadokHeader.Organizacia.HlavnaOsoba.CeleMeno, ""), If(IsNothing(riadokHeader.AdresaDorucenia.Prevadzka.HlavnaOsoba), "", ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.AdresaDorucenia.Prevadzka.HlavnaOsoba.CeleMenoBezFunkcie)))))
                ' The email and phone here come from the organization rather than the delivery
                ' address.
                If Not IsNothing(riadokHeader.Organizacia.Mail) Then
                    lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recContactEmail", If(Not IsNothing(riadokHeader.Organizacia.Mail), ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.Organizacia.Mail.Cislo)), If(IsNothing(riadokHeader.Organizacia.HlavnaOsoba.Mail), "", ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.Organizacia.HlavnaOsoba.Mail.Cislo)))))
                Else
                    lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recContactEmail", If(IsNothing(riadokHeader.Organizacia.HlavnaOsoba), "", If(IsNothing(riadokHeader.Organizacia.HlavnaOsoba.Mail), "", ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.Organizacia.HlavnaOsoba.Mail.Cislo)))))
                End If

                If Not IsNothing(riadokHeader.Organizacia.Telefon) Or Not IsNothing(riadokHeader.Organizacia.Mobil) Then
                    lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recContactPhone", If(Not IsNothing(riadokHeader.Organizacia.Mobil), ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.Organizacia.Mobil.Cislo)), If(Not IsNothing(riadokHeader.Organizacia.Telefon), ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.Organizacia.Telefon.Cislo)), "")))
                Else
                    lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recContactPhone", If(IsNothing(riadokHeader.Organizacia.HlavnaOsoba), "", If(IsNothing(riadokHeader.Organizacia.HlavnaOsoba.Mobil), "", ZnakyBezDiakritiky(SpecZnakyDoXML(riadokHeader.Organizacia.HlavnaOsoba.Mobil.Cislo)))))
                End If
            End If
        End If

        ' recPP is "1" only when PravnySubjekt equals 1; any other value gives "0".
        lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recPP", If(riadokHeader.Organizacia.PravnySubjekt = 1, "1", "0"))
        lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recOrgId", If(IsNothing(riadokHeader.Organizacia), "", SpecZnakyDoXML(riadokHeader.Organizacia.ICO)))
        lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recOrgVatId", If(IsNothing(riadokHeader.Organizacia), "", If(IsNothing(riadokHeader.Organizacia.ICDPH), "", SpecZnakyDoXML(riadokHeader.Organizacia.ICDPH))))
        lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "recNote", "")
        lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "driverNote", "0")
        ' The pickup date is the export day, formatted as dd.MM.yyyy.
        lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "pickUpDate", Now.Date.ToString("dd.MM.yyyy"))
        'udaje o dobierke
        If riadokHeader.FormaUhrady = eFormaUhrady.DOB Then
            ' For cash on delivery (DOB), a services node and a COD child are created. They hold
            ' the document total with two decimals in invariant format, the currency EUR, and the
            ' invoice number, read through a cast to tDokladFS, as the variable code.
            lXml.AddElementByParentIndex("Package", "services", pocetKodov)
            lXml.AddElementByParentIndex("services", "COD", pocetKodov)
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package/services/COD", "COD", indexPolozky, pocetKodov, "codValue", ExtensionsDecimal.ToStringInvariant(riadokHeader.Celkom, 2, 2))
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package/services/COD", "COD", indexPolozky, pocetKodov, "codValueCur", "EUR")
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package/services/COD", "COD", indexPolozky, pocetKodov, "varCode", CType(riadokHeader, tDokladFS).CisloFa.ToString)
        Else
            ' For every other payment form, services is written as an empty element.
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package", "Package", pocetKodov, 0, "services", "")
        End If
    End Sub


    ''' <summary>
    ''' Adds one row per stock catalog item of the document, with description, package type, count,
    ''' weight and volume.
    ''' </summary>
    Public Sub invoiceDetail(ByVal riadokDetail As tDokladVE, ByRef indexPolozky As Integer)
        Dim poradiePolozky As Integer = 0
        ' Recomputed for every row, so the starting value of 1 is never written.
        Dim hmotnosListe As Decimal = 1

        ' Items are visited in PoradieRiadku order, so the rows follow the document's line order.
        For Each lPol As tPolFS In CType(riadokDetail, tDokladFS).Polozky.Cast(Of tPolFS).OrderBy(Function(x) x.PoradieRiadku)
            ' Items without a catalog entry, or whose catalog entry is not Skladova, produce no
            ' row. A document with only such items gets an empty rows node.
            If IsNothing(lPol.Katalog) Then Continue For
            If Not lPol.Katalog.Skladova Then Continue For
            ' The row is added under the rows node of the Package at pocetKodov. Its fields are
            ' then addressed by the global indexPolozky and the per-document poradiePolozky.
            lXml.AddElementByParentIndex("rows", "row", pocetKodov)
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package/rows/row", "row", indexPolozky, poradiePolozky, "note", ZnakyBezDiakritiky(SpecZnakyDoXML(If(IsNothing(lPol.Katalog), lPol.Nazov, lPol.Katalog.Nazov))))
            ' Row type PN is used when the Obsalia flag is set, otherwise BL.
            If uow.AplikaciaData.SpolocneAppData.Obsalia Then
                lXml.SetElementValueByParentPath("//ArrayOfPackage/Package/rows/row", "row", indexPolozky, poradiePolozky, "LPacTyp", "PN") 'pneumatiky
            Else
                lXml.SetElementValueByParentPath("//ArrayOfPackage/Package/rows/row", "row", indexPolozky, poradiePolozky, "LPacTyp", "BL") 'bloky
            End If
            ' When Prijem + Vydaj is 0 the count is "1". Otherwise it is Vydaj converted with
            ' Convert.ToInt32, which rounds halves to even: 2.5 gives "2" and 3.5 gives "4".
            If (lPol.Prijem + lPol.Vydaj = 0) Then
                lXml.SetElementValueByParentPath("//ArrayOfPackage/Package/rows/row", "row", indexPolozky, poradiePolozky, "count", "1")
            Else
                lXml.SetElementValueByParentPath("//ArrayOfPackage/Package/rows/row", "row", indexPolozky, poradiePolozky, "count", Convert.ToInt32(lPol.Vydaj).ToString)
            End If
            If Not IsNothing(lPol.Katalog) Then
                ' The weight is the catalog weight times (Prijem + Vydaj), or 7 per unit when the
                ' catalog weight is 0. For example, Vydaj 4 with no catalog weight gives 7 × 4 =
                ' 28.
                If (lPol.Katalog.Hmotnost = 0) Then
                    hmotnosListe = 7 * (lPol.Prijem + lPol.Vydaj)
                Else
                    hmotnosListe = lPol.Katalog.Hmotnost * (lPol.Prijem + lPol.Vydaj)
                End If
            Else
                hmotnosListe = 7 * (lPol.Prijem + lPol.Vydaj)
            End If

            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package/rows/row", "row", indexPolozky, poradiePolozky, "weight", ExtensionsDecimal.ToStringInvariant(hmotnosListe, 2, 2))
            ' Every row gets the same fixed volume, "0.1".
            lXml.SetElementValueByParentPath("//ArrayOfPackage/Package/rows/row", "row", indexPolozky, poradiePolozky, "volume", "0.1")
            ' poradiePolozky restarts at 0 for each document, while indexPolozky keeps counting
            ' across all documents because it is passed by reference.
            poradiePolozky = poradiePolozky + 1
            indexPolozky = indexPolozky + 1
        Next
    End Sub
    ''' <summary>
    ''' Replaces listed Slovak accented letters with plain ones through Retazce.ChrTran. It is
    ''' applied to text fields after SpecZnakyDoXML.
    ''' </summary>
    Function ZnakyBezDiakritiky(ByVal lPovodneZnaky As String) As String
        Dim novyVystup As String = String.Empty
        novyVystup = lPovodneZnaky
        ' Both strings have 22 characters and are matched by position, so á maps to a and Ď maps
        ' to D. Letters not listed, such as Á or ó, have no counterpart in the table.
        Dim chr1 As String = "áäíéýščťžľúňôŕďĎČĽŽŤŠÚ"
        Dim chr2 As String = "aaieysctzlunordDCLZTSU"
        novyVystup = Retazce.ChrTran(novyVystup, chr1, chr2)
        Return novyVystup
    End Function


End Class
End Namespace
