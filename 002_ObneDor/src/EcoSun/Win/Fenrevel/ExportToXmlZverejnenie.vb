' Builds an XML export of PE invoices for publication. VytvorXML sets up the base exporter for the
' "FenrevelZverejnenie" table. ZverejnenieXmlPE then fills the document and saves it.
' ZverejnenieXmlRiadky walks MainCollection and appends one faktura element per invoice, which
' invoiceHeader fills; pocetKodov holds the index of the element being filled. After saving, the
' result path is built from the publication directory and the current date. Supplier names and
' item names pass through ZnakyDoXML before being written.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

#If _MyType <> "Empty" Then

Namespace EcoSun.Win.Fenrevel
Public  Class ExportToXmlZverejnenie
    Inherits ExportToXML
    Dim tempUserDirectory As String
    Dim lZverejniPE As EcoSun.Data.tDokladPE

    Dim poradoveCislo As Integer
    ''' <summary>
    ''' Zero-based index of the faktura element currently being written. It is reset at the start of
    ''' each run and advanced only after invoiceHeader has filled the element at that index.
    ''' </summary>
    Dim pocetKodov As Integer
    Dim llake As Integer

    ''' <summary>
    ''' Directory given at construction. When it is empty, the result path becomes a marker value
    ''' instead of a file path.
    ''' </summary>
    Dim DirZverejnenie As String

    Sub New(ByVal lAplikaciaData As Fw.Data.AplikaciaData, ByVal lDirZverejnenie As String)
        MyBase.New(lAplikaciaData)
        Me.DirZverejnenie = lDirZverejnenie
    End Sub
    Public Sub VytvorXML()
        ' Without a source object, nothing is initialized or written.
        If Me.sourceObject Is Nothing Then Return
        Dim NamespaceName As String = ""
        Dim TableName As String = ""
        TableName = "FenrevelZverejnenie"
        'Inicializuj parametre pred tvorbou
        MyBase.InicializujParametre("FenrevelZverejnenie", tempUserDirectory, TableName & ".xml", TableName & ".xsd", TableName & ".xml", TableName & ".xsd", 0, False)

        ZverejnenieXmlPE()

    End Sub
    Friend Sub ZverejnenieXmlPE()
        ' A negative error code left by initialization stops the export before any element is
        ' added.
        If Me.ChybaPriTvorbeXml < 0 Then Return

        Dim lNastavenia As EcoSun.Data.NastaveniaEcoSun = DirectCast(Me.uow.AplikaciaData, EcoSun.Data.AplikaciaDataEcoSun).Nastavenia
        Dim lDanovyUrad As Data.tDanovyUrad = lNastavenia.Global.VlastnaOrganizacia.DanovyUrad
        Dim lVlastnaOrganizacia As Data.tOrganizacia = lNastavenia.Global.VlastnaOrganizacia

        Dim lICDPH As String = lVlastnaOrganizacia.ICDPH
        Dim lICDPHBezSK As String
        Dim lDelka As Integer = lVlastnaOrganizacia.ICDPH.Length()
        ' Drops the first two characters, so a 12-character value yields its last 10. A value
        ' shorter than two characters makes Substring throw.
        lICDPHBezSK = lVlastnaOrganizacia.ICDPH.Substring(2, lDelka - 2)
        Dim Organizacia As String = ""

        Me.ZverejnenieXmlRiadky()

        ' Empty xmlns attributes are stripped before saving, so they do not end up in the written
        ' file.
        lXml.RemoveEmptyAttributesXmlns()

        lXml.SaveXML(True)

        Me.VyslednaCielovaCesta = DirZverejnenie
        If Me.VyslednaCielovaCesta <> "" Then
            ' Right("0" & n, 2) zero-pads month and day: 3 becomes "03", while 11 gives "011" and
            ' is cut back to "11".
            Me.VyslednaCielovaCesta = Me.VyslednaCielovaCesta + "\Zverejnenie_PE_" & Now.Year.ToString() & "_" & Microsoft.VisualBasic.Right("0" & Now.Month.ToString(), 2) & "_" & Microsoft.VisualBasic.Right("0" & Now.Day.ToString(), 2) & ".xml"
        Else
            Me.VyslednaCielovaCesta = "NeexistujeAdresar"
        End If
    End Sub

    Protected Friend Sub ZverejnenieXmlRiadky()
        Dim lValue As String = ""
        Me.pocetKodov = 0
        Dim lPocetPoloziekUcto As Integer = 0

        Dim sortDoklad As New DevExpress.Xpo.SortingCollection()
        sortDoklad.Add(New DevExpress.Xpo.SortProperty("CisloFA", DevExpress.Xpo.DB.SortingDirection.Descending))
        For Each dv As tDokladPE In MainCollection
            ' The element is added at the current index before invoiceHeader addresses it by that
            ' same index.
            lXml.AddElementByParentIndex("faktury", "faktura", Me.pocetKodov)

            Me.invoiceHeader(dv)        '1 hlavicka

            Me.pocetKodov = Me.pocetKodov + 1
        Next
    End Sub

    Public Sub invoiceHeader(ByVal riadokHeader As tDokladPE)
        Dim lNastavenia As EcoSun.Data.NastaveniaEcoSun = DirectCast(Me.uow.AplikaciaData, EcoSun.Data.AplikaciaDataEcoSun).Nastavenia
        Dim lVlastnaOrganizacia As Data.tOrganizacia = lNastavenia.Global.VlastnaOrganizacia

        lXml.SetElementValueByParentPath("//faktury/faktura", "faktura", Me.pocetKodov, 0, "cislo", riadokHeader.VS)
        lXml.SetElementValueByParentPath("//faktury/faktura", "faktura", Me.pocetKodov, 0, "cislo_inner", riadokHeader.CisloFa.ToString())
        lXml.SetElementValueByParentPath("//faktury/faktura", "faktura", Me.pocetKodov, 0, "zmluva", "")
        lXml.SetElementValueByParentPath("//faktury/faktura", "faktura", Me.pocetKodov, 0, "objednavka_cislo", riadokHeader.CisloExternejOBJ)
        lXml.SetElementValueByParentPath("//faktury/faktura", "faktura", Me.pocetKodov, 0, "objednavatel", lVlastnaOrganizacia.Nazov)
        lXml.SetElementValueByParentPath("//faktury/faktura", "faktura", Me.pocetKodov, 0, "objednavatel_ico", lVlastnaOrganizacia.ICO)
        lXml.SetElementValueByParentPath("//faktury/faktura", "faktura", Me.pocetKodov, 0, "dodavatel", ZnakyDoXML(riadokHeader.OrganizaciaNazov))
        lXml.SetElementValueByParentPath("//faktury/faktura", "faktura", Me.pocetKodov, 0, "dodavatel_ico", riadokHeader.Organizacia.ICO)
        lXml.SetElementValueByParentPath("//faktury/faktura", "faktura", Me.pocetKodov, 0, "predmet", "")

        ' Sorting ascending by CelkomDPH and taking element 0 picks the item with the lowest
        ' total. With no items, this yields Nothing.
        Dim lPolozkaMaxMese As tPolFS = riadokHeader.Polozky().Cast(Of tPolFS)().OrderBy(Function(x) x.CelkomDPH).ElementAtOrDefault(0)
        ' Overwrites the empty predmet written above. The null-conditional passes Nothing when the
        ' item has no catalog entry.
        lXml.SetElementValueByParentPath("//faktury/faktura", "faktura", Me.pocetKodov, 0, "predmet", ZnakyDoXML(lPolozkaMaxMese.Katalog?.Nazov))
        lXml.SetElementValueByParentPath("//faktury/faktura", "faktura", Me.pocetKodov, 0, "cena", riadokHeader.Celkom.ToStringInvariant(2, 2))
        lXml.SetElementValueByParentPath("//faktury/faktura", "faktura", Me.pocetKodov, 0, "sposob_uhrady", "PP")
        lXml.SetElementValueByParentPath("//faktury/faktura", "faktura", Me.pocetKodov, 0, "poznamka", "")
        ' Udaje datum
        lXml.AddElementByParentIndex("faktura", "datum", Me.pocetKodov)
        lXml.SetElementValueByParentPath("//faktury/faktura/datum", "datum", Me.pocetKodov, 0, "dorucenie", riadokHeader.DatumP.ToString("yyyy-MM-dd"))
        lXml.SetElementValueByParentPath("//faktury/faktura/datum", "datum", Me.pocetKodov, 0, "vystavenie", riadokHeader.DatumV.ToString("yyyy-MM-dd"))
        lXml.SetElementValueByParentPath("//faktury/faktura/datum", "datum", Me.pocetKodov, 0, "splatnost", riadokHeader.DatumSplatnosti.ToString("yyyy-MM-dd"))

        ' An empty payment date writes an empty uhrada value instead of formatting the date.
        If riadokHeader.DatumUhrady.IsEmpty() Then
            lXml.SetElementValueByParentPath("//faktury/faktura/datum", "datum", Me.pocetKodov, 0, "uhrada", "")
        Else
            lXml.SetElementValueByParentPath("//faktury/faktura/datum", "datum", Me.pocetKodov, 0, "uhrada", riadokHeader.DatumUhrady.ToString("yyyy-MM-dd"))
        End If

        lXml.SetElementValueByParentPath("//faktury/faktura/datum", "datum", Me.pocetKodov, 0, "zverejnenie", Now.ToString("yyyy-MM-dd"))
        'cislo suboru na ftp prefix FD + YYYYMMDD

        lXml.SetElementValueByParentPath("//faktury/faktura", "faktura", Me.pocetKodov, 0, "file_ftp", "FD" & Now.ToString("yyyyMMdd"))
    End Sub
    Private Function ZnakyDoXML(ByVal PovodnyText As String) As String
        Dim lNovyText As String = PovodnyText
        ' Ampersand is replaced first; if it came later, it would also hit the ampersands of the
        ' entities produced by the following steps.
        lNovyText = Retazce.ChrTran(lNovyText, "&", "&amp;")
        lNovyText = Retazce.ChrTran(lNovyText, "<", "&lt;")
        lNovyText = Retazce.ChrTran(lNovyText, ">", "&gt;")
        lNovyText = Retazce.ChrTran(lNovyText, "'", "&apos;")
        Return lNovyText
    End Function
End Class
End Namespace
#End If
