' Prepares e-invoice files in a directory and imports each invoice XML into the database. The two
' extraction routines unpack embedded files from PDFs and archives into the working directory and
' move the source files to a backup directory. ImportXML_GPT then loads one XML file, picks the
' supplier, skips invoices that already exist, builds and recalculates a new document, and commits
' it. dajKorekciuDPH reconciles the computed totals with the XML totals and relies on the nsMgr
' field that ImportXML_GPT sets first. Option Compare Text makes the string comparisons below,
' such as the element-name checks, case-insensitive.
Option Compare Text
Imports System.Xml
Imports System.IO
Imports System.IO.Compression
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Spreadsheet
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base.Retazce

Namespace EcoSun.Win.Fenrevel
Partial Class ImportIneXml_IsdocFD
    Inherits ObneDor.Fw.Win.bXtraForm

  Private Sub ExtrakciaIsdoczPDF(ByVal Adresar As DirectoryInfo, ByVal AdresarZaloha As DirectoryInfo)

    ' The file list is taken once, so attachments written into the same directory during the loop
    ' are not processed again as input here.
    Dim files() As FileInfo = Adresar.GetFiles("*.pdf", SearchOption.TopDirectoryOnly)
    Using docProcessor As New DevExpress.Pdf.PdfDocumentProcessor()
      For Each f As FileInfo In files
        ' One processor is reused for every PDF, so each document must be closed before the next
        ' one is loaded.
        docProcessor.LoadDocument(f.FullName)

        Dim Document As DevExpress.Pdf.PdfDocument = docProcessor.Document
        Dim saho As List(Of DevExpress.Pdf.PdfFileAttachment) = Document.FileAttachments.ToList
        If saho.Count > 0 Then
          For Each _fileAttachment As DevExpress.Pdf.PdfFileAttachment In saho

            Dim fExtension As String = Path.GetExtension(_fileAttachment.FileName)
            ' Each output name combines the attachment name and the PDF name so attachments from
            ' different PDFs don't overwrite each other; attachment "faktura.isdoc" inside
            ' "doc1.pdf" becomes "faktura_doc1.isdoc".
            Dim fNew As String = Path.GetFileNameWithoutExtension(_fileAttachment.FileName) & "_" & Path.GetFileNameWithoutExtension(f.Name) & fExtension
            Dim fData As Byte() = _fileAttachment.Data
            Dim fOut As String = Path.Combine(Adresar.FullName, fNew)
            IO.File.WriteAllBytes(fOut, fData)
          Next


        End If
        ' The PDF is closed before it is copied and deleted, so the processor no longer holds the
        ' file.
        docProcessor.CloseDocument()
        ' Copying with overwrite and then deleting moves the PDF into the backup directory and
        ' replaces an older backup of the same name.
        f.CopyTo(Path.Combine(AdresarZaloha.FullName, f.Name), True)
        f.Delete()
      Next
    End Using
  End Sub

  Private Sub ExtrakciaIsdoczIsDOCx(ByVal Adresar As DirectoryInfo, ByVal AdresarZaloha As DirectoryInfo)

    Dim files() As FileInfo = Adresar.GetFiles("*.isdocx", SearchOption.TopDirectoryOnly)
    For Each f As FileInfo In files
      ' Skips entries that no longer exist on disk after the file list was taken.
      If File.Exists(f.FullName) Then
        Using archive As DevExpress.Compression.ZipArchive = DevExpress.Compression.ZipArchive.Read(f.FullName)
          ' All archive entries are unpacked next to the archive, and existing files with the same
          ' names are overwritten.
          archive.Extract(f.DirectoryName, DevExpress.Compression.AllowFileOverwriteMode.Allow)
        End Using
        ' This runs after the Using block has disposed the archive, so the file is released before
        ' it is copied and deleted.
        f.CopyTo(Path.Combine(AdresarZaloha.FullName, f.Name), True)
        f.Delete()
      End If
    Next
  End Sub

  ''' <summary>
  ''' Returns False with a message in pTextNavrat only when the file is missing; other failures are
  ''' written to writerTXT. The other early exits also return False, and both the import path and
  ''' the already-invoiced path return True.
  ''' </summary>
  Private Function ImportXML_GPT(ByVal pSubor As FileInfo, ByVal pAdresar As DirectoryInfo, ByVal pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
    Dim DoclaseniOK As Boolean = True

    Dim Token As String = "abcd"
    pTextNavrat = String.Empty


    ' Načítanie XML súboru
    Dim fzaloha As New FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
    ' The invoice is read from pAdresar by name, not from the FileInfo that was passed in.
    Dim fFaktura As New FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))
    If Not fFaktura.Exists Then
      pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", fFaktura.FullName)
      Return False
    End If
    Dim fSubor As New FileInfo(fFaktura.FullName)
    ' The helper receives the source path and a "Sprac_" prefixed path in the backup directory.
    lXml = New ObneDor.Fw.Win.XMLHelper(fFaktura.FullName, Path.Combine(pZaloha.FullName, "Sprac_" & fSubor.Name))

    Dim vhh As Integer = 0
    Dim vh As Integer = 3
    Dim ph As Integer = 0
    Dim p As Integer = 3

    xmlDoc = New XmlDocument()
    ' With the resolver set to Nothing, external resources referenced by the XML are not fetched
    ' while loading.
    xmlDoc.XmlResolver = Nothing
    xmlDoc.Load(fFaktura.FullName)

    If xmlDoc.DocumentElement.ChildNodes.Count > 0 Then
    Else
      writerTXT.Write("Súbor neobsahuje údaje . ")
      Return False
    End If

    ' The import stops when no warehouse is selected on the form.
    If Me.BLookUpEditSklad.EditValue Is Nothing Then
      writerTXT.Write("Nevyplnený sklad . ")
      Return False
    End If

    Dim OldDokladPE As tDokladPE = Nothing
    Dim NewDokladPE As tDokladPE
    Dim newOrg As tOrganizaciaBase

    luow = New UnitOfWorkEcoSun(Me.AplikaciaData)
    nsMgr = New XmlNamespaceManager(xmlDoc.NameTable)
    ' The prefix "d" is bound to the root element's namespace so XPath queries such as
    ' "d:LegalMonetaryTotal" match the namespaced elements. dajKorekciuDPH depends on this field
    ' being set here first.
    nsMgr.AddNamespace("d", xmlDoc.DocumentElement.NamespaceURI)


    '' Ziskanie informacii o dokladu
    Dim rootElement As XmlNode = xmlDoc.DocumentElement

    newOrg = Nothing
    Dim vs_IDISDOCu As String = String.Empty
    Dim DatumfakturyIDISDOCu As Date = Nothing

    ' Only direct children of the root are scanned. AccountingSupplierParty sets the supplier only
    ' while none has been found yet, and a later SellerSupplierParty still replaces it.
    For i As Integer = 0 To rootElement.ChildNodes.Count - 1
      If rootElement.ChildNodes.Item(i).Name = "ID" Then
        vs_IDISDOCu = rootElement.ChildNodes.Item(i).InnerText
      End If

      If rootElement.ChildNodes.Item(i).Name = "IssueDate" Then
        DatumfakturyIDISDOCu = CDate(rootElement.ChildNodes.Item(i).InnerText)
      End If

      If rootElement.ChildNodes.Item(i).Name = "SellerSupplierParty" Then
        newOrg = VytvorOrganizaciu(rootElement.ChildNodes.Item(i))
      End If

      If newOrg Is Nothing Then
        If rootElement.ChildNodes.Item(i).Name = "AccountingSupplierParty" Then
          newOrg = VytvorOrganizaciu(rootElement.ChildNodes.Item(i))
        End If
      End If


    Next

    '' Zistujem, či už faktura neexistuje v databáze
    Dim fx As List(Of tDokladPE)
    ' In central mode an invoice counts as existing when its KV number and supplier match.
    ' Otherwise the VS, supplier and issue date must all match.
    If luow.AplikaciaData.SpolocneAppData.ObrarelCentrala Then
      fx = (From f In luow.Query(Of tDokladPE)()
            Where f.CisloKV IsNot Nothing _
                    And f.CisloKV = vs_IDISDOCu _
                    And f.Organizacia IsNot Nothing _
                    And f.Organizacia Is newOrg).ToList

      If fx.Count > 0 Then
        writerTXT.Write("Faktúra duplicitné číslo KV " & vs_IDISDOCu & " - " & newOrg.Nazov & " - " & DatumfakturyIDISDOCu.ToString("dd.MM.yyyy") & ". ")
      End If
      ' FindObject decides whether to import; the duplicate query above only writes a warning.
      OldDokladPE = luow.FindObject(Of tDokladPE)(CriteriaOperator.Parse(String.Format("{0}= ? And {1}.{2}= ? ", "CisloKV", "Organizacia", "Oid"), vs_IDISDOCu, newOrg.Oid))

    Else
      fx = (From f In luow.Query(Of tDokladPE)()
            Where f.VS IsNot Nothing _
                    And f.VS = vs_IDISDOCu _
                    And f.Organizacia IsNot Nothing _
                    And f.Organizacia Is newOrg _
                    And f.Datum = DatumfakturyIDISDOCu).ToList

      If fx.Count > 0 Then
        writerTXT.Write("Faktúra duplicitná: VS " & vs_IDISDOCu & " - " & newOrg.Nazov & " - " & DatumfakturyIDISDOCu.ToString("dd.MM.yyyy") & ". ")
      End If
      OldDokladPE = luow.FindObject(Of tDokladPE)(CriteriaOperator.Parse(String.Format("{0}= ? And {1}.{2}= ? And {3}= ?", "VS", "Organizacia", "Oid", "Datum"), vs_IDISDOCu, newOrg.Oid, DatumfakturyIDISDOCu))

    End If

    If OldDokladPE Is Nothing Then
      writerTXT.Write("Zapisujem fakturu: ")
      writerTXT.WriteLine()
      ' A Nothing header ends the import without committing.
      NewDokladPE = VytvorHlavickuXmlFaktura(luow, rootElement, newOrg)
      If NewDokladPE Is Nothing Then
        Return False
      End If

      ' Vypocitam doklad
      NewDokladPE.Prepocet()
      ' A negative total switches the document to the type chosen in BLookUpEditTypDokladuEUmimo.
      ' That type is reloaded in this unit of work by its Oid so it belongs to the same session.
      If NewDokladPE.Celkom < 0 Then
        Dim Typ As Guid = CType(Me.BLookUpEditTypDokladuEUmimo.EditValue, tDokladTyp).Oid
        Dim typDokladuUmimo As tDokladTyp = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), Typ))
        If Not typDokladuUmimo Is Nothing Then
          NewDokladPE.Typ = typDokladuUmimo
        End If
      End If
      NewDokladPE.Prepocet()

      ' Recalculation runs before the correction so it compares against fresh totals, and again
      ' afterwards so the added line is included.
      dajKorekciuDPH(NewDokladPE, luow, rootElement)

      'Potom znova prepocitam
      NewDokladPE.Prepocet()
      NewDokladPE.SaldoPrepocet()

      writerTXT.Write("Faktúra zapísaná: VS " & NewDokladPE.VS & " / číslo KV " & NewDokladPE.CisloKV & " - " & NewDokladPE.Organizacia.Nazov & " - " & NewDokladPE.Celkom.ToString("#0.0000") & " EUR ")
      writerTXT.WriteLine()

      ' Changes are committed only for a newly created document.
      luow.CommitChanges()
    Else
      writerTXT.Write("Fakturované: " & OldDokladPE.Celkom.ToString("#0.0000"))
      writerTXT.WriteLine()
    End If

    ' Both the copy in the backup directory named like the input and the source invoice are
    ' deleted, whether the invoice was imported or already existed.
    ObneDor.Fw.Base.Subory.SuborVymaz(fzaloha.FullName)
    ObneDor.Fw.Base.Subory.SuborVymaz(fFaktura.FullName)

    Return DoclaseniOK

  End Function

  ''' <summary>
  ''' Compares the XML totals with the document totals. A difference over 0.5 in any total becomes a
  ''' discount item; smaller nonzero differences become a VAT correction line.
  ''' </summary>
  Private Sub dajKorekciuDPH(ByVal DokladNet As tDoklad, ByVal louw As ObneDor.EcoSun.Data.UnitOfWorkEcoSun, ByVal lllDoklad As XmlNode)

    'Generovanie korekcie
    Dim lgrpZM As XmlNode = lllDoklad.SelectSingleNode("d:LegalMonetaryTotal", nsMgr)

    If lgrpZM IsNot Nothing Then


      Dim ZakladPocKorekcia As Decimal = 0.0
      Dim DphPocKorekcia As Decimal = 0.0
      Dim CelkomPocKorekcia As Decimal = 0.0

      ' ine faktury mozu mat uvedenu konverznu hodnotu
      '  v tom ppripade je to XML-prepocitat len podla tejto konverzie
      Dim lZaklad As XmlNode = lgrpZM.SelectSingleNode("d:TaxExclusiveAmountCurr", nsMgr)
      Dim lCelkom As XmlNode = lgrpZM.SelectSingleNode("d:TaxInclusiveAmountCurr", nsMgr)
      Dim ZakladPocKorekciaConv As Decimal = 0.0
      Dim DphPocKorekciaConv As Decimal = 0.0
      Dim CelkomPocKorekciaConv As Decimal = 0.0

      Dim lZakladOriginal As XmlNode = lgrpZM.SelectSingleNode("d:TaxExclusiveAmount", nsMgr)
      Dim lCelkomOriginal As XmlNode = lgrpZM.SelectSingleNode("d:TaxInclusiveAmount", nsMgr)

      'moje odlisne prepocitanie 
      If lZaklad IsNot Nothing Then
        ' Each amount is passed through ChrTran with "." and "," before Convert.ToDecimal, which
        ' parses with the current culture.
        ZakladPocKorekciaConv = Convert.ToDecimal(ChrTran(lZaklad.InnerText, ".", ","))
        If lZakladOriginal IsNot Nothing Then
          ZakladPocKorekcia = Convert.ToDecimal(ChrTran(lZakladOriginal.InnerText, ".", ","))
        Else
          ' When only the Curr amount exists, the parsed value is replaced by the document's own
          ' base, so no base difference arises and ZakladPocKorekcia stays 0.
          ZakladPocKorekciaConv = DokladNet.Zaklad
        End If
      Else
        ' Without a Curr element the plain amount becomes the comparison value and
        ' ZakladPocKorekcia stays 0.
        If lZakladOriginal IsNot Nothing Then
          ZakladPocKorekciaConv = Convert.ToDecimal(ChrTran(lZakladOriginal.InnerText, ".", ","))
        Else
          ZakladPocKorekciaConv = DokladNet.Zaklad
        End If
      End If

      If lCelkom IsNot Nothing Then
        CelkomPocKorekciaConv = Convert.ToDecimal(ChrTran(lCelkom.InnerText, ".", ","))
        If lCelkomOriginal IsNot Nothing Then
          CelkomPocKorekcia = Convert.ToDecimal(ChrTran(lCelkomOriginal.InnerText, ".", ","))
        Else
          CelkomPocKorekciaConv = DokladNet.Celkom
        End If
      Else
        If lCelkomOriginal IsNot Nothing Then
          CelkomPocKorekciaConv = Convert.ToDecimal(ChrTran(lCelkomOriginal.InnerText, ".", ","))
        Else
          CelkomPocKorekciaConv = DokladNet.Celkom
        End If
      End If
      '  DPH bez rozdielu - teda moznu odchylku dam do rozdielu      
      DphPocKorekcia = CelkomPocKorekcia - ZakladPocKorekcia
      DphPocKorekciaConv = CelkomPocKorekciaConv - ZakladPocKorekciaConv

      Dim ZakladRozdiel As Decimal = 0.0
      Dim DphRozdiel As Decimal = 0.0
      Dim CelkomRozdiel As Decimal = 0.0

      ' Example: document base 100, VAT 20, total 120 against XML 100.00 and 120.30 gives
      ' differences of 0, 0.30 and 0.30.
      ZakladRozdiel = ZakladPocKorekciaConv - DokladNet.Zaklad
      DphRozdiel = DphPocKorekciaConv - DokladNet.Dph
      CelkomRozdiel = CelkomPocKorekciaConv - DokladNet.Celkom


      '  prepocet XML
      Dim CmZaklad As Decimal = 0.0
      Dim CmDph As Decimal = 0.0
      Dim CmCelkom As Decimal = 0.0

      ' These differences use the plain amounts, which are nonzero only when both the Curr and the
      ' plain element are present; otherwise they are 0 minus the document's Cm values.
      CmZaklad = ZakladPocKorekcia - DokladNet.CmZaklad
      CmDph = DphPocKorekcia - DokladNet.CmDph
      CmCelkom = CelkomPocKorekcia - DokladNet.CmCelkom

      If CelkomRozdiel <> 0 Or ZakladRozdiel <> 0 Or DphRozdiel <> 0 Or (CmCelkom <> 0 Or CmZaklad <> 0 Or CmDph <> 0) Then
        ' Differences within 0.5 go to the correction line. With 0.30 from the example, no
        ' discount item is created.
        If System.Math.Abs(CelkomRozdiel) > 0.5 Or System.Math.Abs(ZakladRozdiel) > 0.5 Or System.Math.Abs(DphRozdiel) > 0.5 Then

          Dim skontoPolozka As tPolFS = Nothing
          ' The document is cast to tDokladFS here, so this branch expects that type.
          skontoPolozka = VytvorPolozkuSkonto(louw, DirectCast(DokladNet, tDokladFS), ZakladRozdiel, DphRozdiel, CmZaklad, CmDph)
          If skontoPolozka IsNot Nothing Then
            DirectCast(DokladNet, tDokladFS).Polozky.Add(skontoPolozka)
            writerTXT.Write("Položka skonto " & skontoPolozka.SkladKarta.Katalog.Cislo & " cena bez dph " & skontoPolozka.CenaBezDph.ToString("#0.0000") & ".")
            writerTXT.WriteLine()
          End If
        Else
          'prepocitam korekciu

          Dim lDPHSubtotalItem As XPCollectionSun = DokladNet.DphPolozkyBase
          Dim NewDPHPolozka As tDphBase = Nothing
          ' The new line is added to the document before copying properties from the first
          ' existing VAT line, so the document needs at least one VAT line.
          NewDPHPolozka = New tDph(louw)
          DokladNet.DphPolozkyBase.Add(NewDPHPolozka)
          NewDPHPolozka.ImportPropertyFrom(lDPHSubtotalItem.Object(0), False)

          ' The line gets the first VAT line's rate and carries the same differences in its
          ' reported, KV and pre-deduction fields.
          NewDPHPolozka.CharakterPolozky = 2
          NewDPHPolozka.DphSadzba = lDPHSubtotalItem.Object(0).DphSadzba
          NewDPHPolozka.Celkom = CelkomRozdiel
          NewDPHPolozka.Zaklad = ZakladRozdiel
          NewDPHPolozka.Dph = DphRozdiel
          NewDPHPolozka.CelkomVykaz = CelkomRozdiel
          NewDPHPolozka.DphVykaz = DphRozdiel
          NewDPHPolozka.DphVykazKV = DphRozdiel
          NewDPHPolozka.ZakladVykaz = ZakladRozdiel
          NewDPHPolozka.CelkomPredOdpoctom = CelkomRozdiel
          NewDPHPolozka.DphPredOdpoctom = DphRozdiel
          NewDPHPolozka.ZakladPredOdpoctom = ZakladRozdiel
          NewDPHPolozka.CmZaklad = CmZaklad
          NewDPHPolozka.CmDph = CmDph
          NewDPHPolozka.CmCelkom = CmCelkom

        End If
      End If
    End If

  End Sub

End Class
End Namespace
