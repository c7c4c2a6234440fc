' Imports every .isdoc file in a chosen folder as an invoice document. ImportSpusti loops over the
' files and calls ImportXML_GPT for each one. ImportXML_GPT looks up an existing document whose VS
' equals the file's ID. Only when none is found does it build a new one through
' VytvorHlavickuXmlFaktura, which in turn calls VytvorOrganizaciu, VytvorPolozkuXmlFaktura and
' ZalozKartuXML. All of these write to one protocol text file through the shared writerTXT field,
' so ImportSpusti must open that writer before any per-file work starts. They also share the
' per-file unit of work in the luow field, which must be assigned before the header is built.
' Option Compare Text makes every VB string comparison here case-insensitive, so a node named "id"
' still matches "ID".
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports Elcomm
Imports System.IO
Imports System.Text
Imports System.Xml
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports TaxisDrvAPI

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Form whose lookups choose the document type and warehouse, and whose checkbox decides whether
''' missing stock cards are created; the import reads these controls while building each document.
''' </summary>
Public Class ImportIneXml_IsdocFdSolleren : Inherits bXtraForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Replaced for every imported file with a helper built from the source path and a "Sprac_"
    ''' path inside the Zaloha folder.
    ''' </summary>
    Public lXml As XMLHelper
    ''' <summary>
    ''' Reloaded from disk for each file; the header and item builders only receive nodes taken from
    ''' it.
    ''' </summary>
    Dim xmlDoc As XmlDocument
    Dim xmlDoc1 As XmlDocument
    ''' <summary>
    ''' Unit of work for the file being processed. ImportXML_GPT assigns it, VytvorOrganizaciu and
    ''' ZalozKartuXML read it directly, and it is committed once per file.
    ''' </summary>
    Dim luow As UnitOfWorkEcoSun
    Dim lSklad As String
    Dim lodkial As String
    Dim lObjektImportu As XPObjectObneDor
    Dim tempUserDirectory As String
    ''' <summary>
    ''' Protocol writer opened once per run by ImportSpusti and written by every per-file step; it
    ''' is closed only after the loop ends.
    ''' </summary>
    Dim writerTXT As StreamWriter
    ''' <summary>
    ''' Passing False means the protocol is written as UTF-8 without a byte order mark.
    ''' </summary>
    Dim utf8WithoutBom As New UTF8Encoding(False)
    Dim showAfterCreate As Boolean
    ''' <summary>
    ''' Default name only; ImportSpusti replaces it with a timestamped full path inside the import
    ''' folder before opening the writer.
    ''' </summary>
    Dim resultFileName As String = "IsDoc_protokol.txt"

    ''' <summary>
    ''' Builds the designer controls only, so the lookups stay unbound when this constructor is
    ''' used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Stores the caller's context and then fills the lookups; InitValues must follow
    ''' InitializeComponent because it binds controls that the designer creates.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, odkial As String, Optional objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()

        lodkial = odkial
        lObjektImportu = objektImportu

        InitValues()

        Me.Icon = AplikaciaWin.MainForm.Icon
    End Sub

    ''' <summary>
    ''' Fills the three document-type lookups and the warehouse lookup from one unit of work. Each
    ''' document-type lookup is filtered by the Kod of its movement type.
    ''' </summary>
    Private Sub InitValues()


        Dim louw As New UnitOfWorkEcoSun(AplikaciaData)
        ' Only document types with movement code 100 are offered here; the EditValue chosen in
        ' this lookup becomes the Typ of every created document.
        Dim lTypDokladuSFM = New XPCollectionSun(louw, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 100"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", lTypDokladuSFM, "Oid", New String() {"Kod", "Nazov"})

        Dim lTypDokladuSFM_EU = New XPCollectionSun(louw, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 215"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladuEU, "Kod", lTypDokladuSFM_EU, "Oid", New String() {"Kod", "Nazov"})
        Dim lTypDokladuSFM_EUmimo = New XPCollectionSun(louw, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 217"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladuEUmimo, "Kod", lTypDokladuSFM_EUmimo, "Oid", New String() {"Kod", "Nazov"})

        ' All warehouses are offered; the selection is the warehouse where item cards are searched
        ' for and created.
        Dim lSklad = New XPCollectionSun(louw, GetType(tSklad))
        SpolFun.BindXpoLookup(BLookUpEditSklad, "Cislo", lSklad, "Oid", New String() {"Cislo", "Nazov"})

    End Sub

    ''' <summary>
    ''' Checks that the folder field is filled in and that the folder exists. On failure it shows a
    ''' message, puts focus on the field and returns False, so no import starts.
    ''' </summary>
    Private Function Validator() As Boolean

        If BButtonEditAdresar.Text.IsEmpty Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        End If

        If Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Return False
        End If

        Return True

    End Function


    ''' <summary>
    ''' Runs the whole import for one folder. It returns True only if every file succeeds.
    ''' pTextNavrat gathers one line per failed file and ends with the count of successful files;
    ''' the caller shows it as a notice or as an error.
    ''' </summary>
    Private Function ImportSpusti(pAdresar As String,
                                   ByRef pTextNavrat As String) As Boolean

        Dim lResult As Boolean = True
        pTextNavrat = String.Empty

        Dim lAdresar = New IO.DirectoryInfo(pAdresar)
        ' Subfolder Zaloha of the import folder; the per-file step also deletes each file's
        ' namesake here.
        Dim lZaloha = New IO.DirectoryInfo(IO.Path.Combine(lAdresar.FullName, "Zaloha"))

        If Not Subory.AdresarKontrola(lAdresar.FullName) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", lAdresar.FullName)
            Return False
        End If

        ' The Zaloha folder must exist or be creatable; otherwise the run stops before the
        ' protocol is opened or any file is touched.
        If Not Subory.AdresarKontrolaVytvor(lZaloha.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lZaloha.FullName)
            Return False
        End If

        ' Takes only *.isdoc files directly in the folder, not in subfolders such as Zaloha. With
        ' none found the run ends with an error message.
        Dim lFiles() As FileInfo = lAdresar.GetFiles("*.isdoc", SearchOption.TopDirectoryOnly)
        If lFiles.Count = 0 Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne XML súbory!", lAdresar.FullName)
            Return False
        End If

        ' This unit of work is used only to read the current user's login for the protocol header;
        ' each file later gets its own unit of work.
        Dim lUow = New UnitOfWorkEcoSun(AplikaciaData)
        tempUserDirectory = lAdresar.FullName

        ' Name pattern: IsDoc_protokol_R, the year, _M and the two-digit month, _D and the day, _H
        ' and the hour, _Min and the minute, then .txt. Two runs in the same minute therefore use
        ' the same file name.
        resultFileName = "IsDoc_protokol" & "_R" & Now.Year.ToString & "_M" & Now.Month.ToString("00") & "_D" & Now.Day.ToString("00") &
                                "_H" & Now.Hour.ToString("00") & "_Min" & Now.Minute.ToString("00") & ".txt"

        resultFileName = IO.Path.Combine(tempUserDirectory, resultFileName)
        ' The append argument is False, so a protocol with the same name is overwritten rather
        ' than extended.
        writerTXT = My.Computer.FileSystem.OpenTextFileWriter(resultFileName, False, utf8WithoutBom)
        writerTXT.Write("Import došlých faktúr IsDoc : " & lUow.AplikaciaData.AktualnyUzivatel.LoginMeno)
        writerTXT.WriteLine()

        Dim lSubor As IO.FileInfo
        Dim lNazovSuboru As String = String.Empty
        Dim lPocetUspesnych As Integer
        Dim j As Integer = 1

        ' The progress display receives -1 before the loop, the 1-based file position j during it,
        ' and -3 after it.
        AplikaciaWin.AktualizujProgress("IsDoc - FD", String.Empty, lFiles.Count.ToString, -1, True, False)
        For Each lSubor In lFiles

            ' Reset for each file, so the failure text of one file never carries over to the next.
            lNazovSuboru = String.Empty
            writerTXT.WriteLine()
            writerTXT.Write("*** Importovaný súbor : " & lSubor.FullName)
            writerTXT.WriteLine()
            AplikaciaWin.AktualizujProgress($"{j}/{lFiles.Count}: {lSubor.FullName}", String.Empty, String.Empty, j, False, False)

            ' On failure, the text that ImportXML_GPT returned is added as one line of the
            ' summary. Several return paths leave that text empty, which adds a blank line. On
            ' success only the counter grows.
            If Not ImportXML_GPT(lSubor, lAdresar, lZaloha, lNazovSuboru) Then

                pTextNavrat = $"{pTextNavrat}{lNazovSuboru}{vbNewLine}"
                lResult = False
            Else
                lPocetUspesnych += 1
            End If

            j = j + 1
        Next

        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        writerTXT.WriteLine()
        writerTXT.Write("Koniec." & " Dátum importu " & Now.Date.ToString & ".")
        ' The writer is closed before the shell opens the protocol, so everything written is on
        ' disk when it is displayed.
        writerTXT.Close()

        ' UseShellExecute opens the protocol with whatever program the system associates with .txt
        ' files. Close only releases this handle; it does not end the started program.
        Dim Proc2 As New System.Diagnostics.Process
        Proc2.StartInfo.UseShellExecute = True
        Proc2.StartInfo.FileName = resultFileName
        Proc2.Start()
        Proc2.Close()

        writerTXT.Dispose()

        ' Example: with one failure text "X", the result is "X", a newline, a newline and the
        ' count line. With no failures the text starts with a newline, which the next line trims
        ' away.
        pTextNavrat = $"{pTextNavrat}{vbNewLine}Počet naimportovaných súborov: {lPocetUspesnych}."
        ' Trims carriage returns and line feeds only at both ends, removing leading and trailing
        ' blank lines left by empty failure texts.
        pTextNavrat = pTextNavrat.Trim($"{vbCr}{vbLf}".ToCharArray)

        Return lResult

    End Function

    ''' <summary>
    ''' Imports one file. It returns False, leaving the file in place, if the file is gone, the root
    ''' element has no children, the second child is not ID, or no header could be built. Otherwise
    ''' it either creates and commits a new document or logs that one already exists, and in both
    ''' cases it deletes the file.
    ''' </summary>
    Private Function ImportXML_GPT(pSubor As IO.FileInfo,
                                         pAdresar As IO.DirectoryInfo,
                                         pZaloha As IO.DirectoryInfo,
                                         ByRef pTextNavrat As String) As Boolean

        Dim lResult As Boolean = True

        Dim lNazovSouboruCah As String = "abcd"
        pTextNavrat = String.Empty

        ' Namesake of the source file in the Zaloha folder; it is deleted together with the source
        ' after a successful pass.
        Dim lZSubor = New IO.FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim lNSubor = New IO.FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))

        If Not lNSubor.Exists Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lNSubor.FullName)
            Return False
        End If

        Dim lPSubor = New IO.FileInfo(lNSubor.FullName)
        lXml = New XMLHelper(lNSubor.FullName,
                                  IO.Path.Combine(pZaloha.FullName, "Sprac_" + lPSubor.Name))

        Dim iRokPolozky = 0
        Dim iMPolozky = 3
        Dim iCisloPolozky = 0
        Dim iZNamPolozky = 3

        xmlDoc = New XmlDocument
        ' A file that is not well-formed XML makes Load throw. Nothing here catches it, so the
        ' exception ends the whole loop in ImportSpusti.
        xmlDoc.Load(lNSubor.FullName)

        ' A root element with no child nodes means there is nothing to import.
        If xmlDoc.DocumentElement.ChildNodes.Count > 0 Then
        Else
            Return False        'koniec xml vetva Invoice neexistuje 
        End If

        Dim lDoklad As tDokladPE = Nothing

        ' Fresh unit of work for every file, so each document is committed on its own; changes
        ' from a file that fails before CommitChanges are never saved.
        luow = New UnitOfWorkEcoSun(AplikaciaData)

        Dim rootNode3 As XmlNode = xmlDoc.DocumentElement
        ' Positional read: the root's second child must be the ID element. Any other element in
        ' that position ends this file with False.
        Dim xmlNode2 As XmlNode = xmlDoc.DocumentElement.ChildNodes.Item(1)
        If xmlNode2.Name = "ID" Then
            ' Duplicate check: the document's VS is compared with the file's ID text. Re-importing
            ' the same invoice therefore only logs its existing VS and total.
            lDoklad = luow.FindObject(Of tDokladPE)(CriteriaOperator.Parse(String.Format("{0}= ?", "VS"), xmlNode2.InnerText))
        Else
            Return False        'nenasli sme vetvu Invoice
        End If

        If lDoklad Is Nothing Then

            writerTXT.Write("Zapisujem fakturu: ")
            writerTXT.WriteLine()

            ' Returns Nothing when no supplier could be resolved; the file then stays in the
            ' folder and nothing is committed.
            lDoklad = VytvorHlavickuXmlFaktura(luow, rootNode3)

            If lDoklad Is Nothing Then
                Return False
            End If

            ' Totals and balance are recalculated after all items have been added, so the Celkom
            ' value logged and committed reflects the items.
            lDoklad.Prepocet()
            lDoklad.SaldoPrepocet()
            writerTXT.Write("Faktúra zapísaná : VS " & lDoklad.VS & " - " & lDoklad.Celkom.ToString & " EUR ")
            writerTXT.WriteLine()

            ' Commits the new document, together with any organization, address and bank account
            ' created in the same unit of work.
            luow.CommitChanges()

        Else
            writerTXT.Write("Faktúra existuje :" & lDoklad.VS & " " & lDoklad.Celkom.ToString)
            writerTXT.WriteLine()
        End If

        ' Deletion happens for both new and already-existing documents, so a successful pass
        ' empties the folder of that file.
        SuborVymaz(lZSubor.FullName)
        SuborVymaz(lNSubor.FullName)

        Return lResult

    End Function
    ''' <summary>
    ''' Variant of the per-file import that finds the Invoice and ID elements with SelectNodes
    ''' instead of fixed positions. Otherwise it follows the same create-or-log-then-delete path,
    ''' but without the "Zapisujem" line in the protocol.
    ''' </summary>
    Private Function ImportXML(pSubor As IO.FileInfo,
                                         pAdresar As IO.DirectoryInfo,
                                         pZaloha As IO.DirectoryInfo,
                                         ByRef pTextNavrat As String) As Boolean

        Dim lResult As Boolean = True

        Dim lNazovSouboruCah As String = "abcd"
        pTextNavrat = String.Empty

        Dim lZSubor = New IO.FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim lNSubor = New IO.FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))

        If Not lNSubor.Exists Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lNSubor.FullName)
            Return False
        End If

        Dim lPSubor = New IO.FileInfo(lNSubor.FullName)
        lXml = New XMLHelper(lNSubor.FullName, IO.Path.Combine(pZaloha.FullName, "Sprac_" + lPSubor.Name))

        Dim iRokPolozky = 0
        Dim iMPolozky = 3
        Dim iCisloPolozky = 0
        Dim iZNamPolozky = 3

        xmlDoc = New XmlDocument
        xmlDoc.Load(lNSubor.FullName)
        ' The namespace manager is passed only to the Invoice query; the later ID query on the
        ' invoice node runs without it.
        Dim xmlNS As New XmlNamespaceManager(xmlDoc.NameTable)
        xmlNS.AddNamespace("", "http://isdoc.cz/namespace/2013")
        xmlNS.AddNamespace("xsi", "http://www.w3.org/2001/XMLSchema-instance")
        xmlNS.AddNamespace("xsd", "http://www.w3.org/2001/XMLSchema")

        Dim xmlNodeList As XmlNodeList = xmlDoc.SelectNodes("Invoice", xmlNS)

        If xmlNodeList.Count = 0 Then
            Return False     'koniec xml vetva Invoice neexistuje 
        End If

        Dim lDoklad As tDokladPE = Nothing
        luow = New UnitOfWorkEcoSun(AplikaciaData)

        Dim invoiceNode As XmlNode = xmlNodeList.Item(0)

        ' The first ID child supplies the VS used for the duplicate check.
        Dim idNodeList As XmlNodeList = invoiceNode.SelectNodes("ID")
        If idNodeList.Count = 0 Then
            Return False     'koniec xml vetva Invoice neexistuje 
        End If
        lDoklad = luow.FindObject(Of tDokladPE)(CriteriaOperator.Parse(String.Format("{0}= ?", "VS"), idNodeList.Item(0).InnerText))

        If lDoklad Is Nothing Then

            lDoklad = VytvorHlavickuXmlFaktura(luow, invoiceNode)

            If lDoklad Is Nothing Then
                Return False
            End If


            lDoklad.Prepocet()
            lDoklad.SaldoPrepocet()
            writerTXT.Write("Faktúra zapísaná : VS " & lDoklad.VS & " - " & lDoklad.Celkom.ToString & " EUR ")
            writerTXT.WriteLine()

            luow.CommitChanges()

        Else
            writerTXT.Write("Faktúra existuje :" & lDoklad.VS & " " & lDoklad.Celkom.ToString)
            writerTXT.WriteLine()
        End If

        SuborVymaz(lZSubor.FullName)
        SuborVymaz(lNSubor.FullName)

        Return lResult

    End Function

    ''' <summary>
    ''' Builds a new, uncommitted document from the invoice element. For most sections it first
    ''' checks a fixed child position and, if the name there differs, scans all children by name. It
    ''' returns Nothing when no supplier organization can be found or created.
    ''' </summary>
    Private Function VytvorHlavickuXmlFaktura(louw As UnitOfWorkEcoSun, lllDoklad As XmlNode) As tDokladPE

        Dim lDokladFS As tDokladPE = Nothing
        Dim lOrganizacia As tOrganizacia = Nothing

        If lllDoklad.ChildNodes.Item(10).Name = "AccountingSupplierParty" Then
        End If

        ' The supplier comes from SellerSupplierParty, looked for at child 11 and then by name.
        ' AccountingSupplierParty is used only when that yields no organization.
        If lllDoklad.ChildNodes.Item(11).Name = "SellerSupplierParty" Then
            'DIC +'-DIC_SELLER_ID -CUST_NAME +'-obchodne meno+DIC 50 znakov
            'ICO +'-DIC_SELLER_ID -CUST_NAME +'-obchodne meno+obchodny register+ DIC 50 znakov
            lOrganizacia = VytvorOrganizaciu(lllDoklad.ChildNodes.Item(11))
        Else
            Dim i As Integer
            For i = 0 To lllDoklad.ChildNodes.Count - 1
                If lllDoklad.ChildNodes.Item(i).Name = "SellerSupplierParty" Then
                    lOrganizacia = VytvorOrganizaciu(lllDoklad.ChildNodes.Item(i))
                    Exit For
                End If
            Next
        End If
        If lOrganizacia Is Nothing Then
            Dim i As Integer
            For i = 0 To lllDoklad.ChildNodes.Count - 1
                If lllDoklad.ChildNodes.Item(i).Name = "AccountingSupplierParty" Then
                    lOrganizacia = VytvorOrganizaciu(lllDoklad.ChildNodes.Item(i))
                    Exit For
                End If
            Next
        End If
        ' Header values are copied from the organization: VAT ID, and the billing address, which
        ' also serves as the delivery address.
        If Not lOrganizacia Is Nothing Then
            lDokladFS = New tDokladPE(louw)
            lDokladFS.Oid = Guid.NewGuid
            lDokladFS.Organizacia = lOrganizacia
            lDokladFS.ICDPH = lOrganizacia.ICDPH
            lDokladFS.FakturacnaAdresa = lOrganizacia.FakturacnaAdresa
            lDokladFS.AdresaDorucenia = lOrganizacia.FakturacnaAdresa

            ' Requires a document type chosen in the lookup; with no selection, reading Oid fails.
            ' The type is re-read in this unit of work so the document references an object of its
            ' own session, with Kod "100-00" as the fallback.
            Dim typOid = CType(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
            Dim lDokladTyp = louw.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), typOid))
            If lDokladTyp Is Nothing Then
                lDokladTyp = louw.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "100-00"))
            End If

            lDokladFS.Typ = lDokladTyp
            lDokladFS.DL = True
            ' Child 1 supplies VS, child 3 both Datum and DatumV, and child 4 DatumDanPln.
            ' Convert.ToDateTime parses these using the current culture.
            lDokladFS.VS = lllDoklad.ChildNodes.Item(1).InnerText
            lDokladFS.Datum = Convert.ToDateTime(lllDoklad.ChildNodes.Item(3).InnerText)
            lDokladFS.DatumV = Convert.ToDateTime(lllDoklad.ChildNodes.Item(3).InnerText)
            lDokladFS.DatumDanPln = Convert.ToDateTime(lllDoklad.ChildNodes.Item(4).InnerText)
        Else
            writerTXT.Write("   Nenašli organizáciu.")
            ' Returns Nothing after writing the message without a line break; the caller treats
            ' this as a failed file.
            Return lDokladFS

        End If

        If lllDoklad.SelectNodes("AccountingCustomerParty").Count = 1 Then
        End If
        If lllDoklad.SelectNodes("BuyerCustomerParty").Count = 1 Then
        End If

        ' When OrderReferences sits at child 14, every reference is visited and each overwrites
        ' CisloExternejOBJ, so the second child of the last reference wins. The name-based
        ' fallback reads only the first reference.
        If lllDoklad.ChildNodes.Item(14).Name = "OrderReferences" Then
            Dim lX As XmlNode
            Dim i As Integer
            lX = lllDoklad.ChildNodes.Item(14)
            For i = 0 To lllDoklad.ChildNodes.Item(14).ChildNodes.Count - 1
                Dim lNX As XmlNode
                lNX = lllDoklad.ChildNodes.Item(14).ChildNodes.Item(i)
                lDokladFS.CisloExternejOBJ = lllDoklad.ChildNodes.Item(14).ChildNodes.Item(i).ChildNodes.Item(1).InnerText
            Next
        Else
            Dim i As Integer
            For i = 0 To lllDoklad.ChildNodes.Count - 1
                If lllDoklad.ChildNodes.Item(i).Name = "OrderReferences" Then
                    lDokladFS.CisloExternejOBJ = lllDoklad.ChildNodes.Item(i).ChildNodes.Item(0).ChildNodes.Item(1).InnerText
                    Exit For
                End If
            Next
        End If

        ' The first child of the first delivery-note reference becomes VS_DL. DL is already True
        ' from the header block.
        If lllDoklad.ChildNodes.Item(15).Name = "DeliveryNoteReferences" Then
            lDokladFS.DL = True
            lDokladFS.VS_DL = lllDoklad.ChildNodes.Item(15).ChildNodes.Item(0).ChildNodes.Item(0).InnerText
        Else
            Dim i As Integer
            For i = 0 To lllDoklad.ChildNodes.Count - 1
                If lllDoklad.ChildNodes.Item(i).Name = "DeliveryNoteReferences" Then
                    lDokladFS.VS_DL = lllDoklad.ChildNodes.Item(i).ChildNodes.Item(0).ChildNodes.Item(0).InnerText
                    Exit For
                End If
            Next
        End If
        If lllDoklad.SelectNodes("Delivery").Count = 1 Then
        End If
        Dim i2 As Integer
        ' Only the first Note element is stored, in Poznamka2.
        For i2 = 0 To lllDoklad.ChildNodes.Count - 1
            If lllDoklad.ChildNodes.Item(i2).Name = "Note" Then
                lDokladFS.Poznamka2 = lllDoklad.ChildNodes.Item(i2).InnerText
                Exit For
            End If
        Next

        ' Requires a warehouse chosen in the lookup. It is re-read in this unit of work, with
        ' warehouse Cislo "00" as the fallback.
        Dim skladOid = CType(BLookUpEditSklad.EditValue, tSklad).Oid
        Dim lSklad = louw.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), skladOid))
        If lSklad Is Nothing Then
            lSklad = louw.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), "00"))
        End If

        ' Each child of InvoiceLines becomes one item. Lines for which no item is returned are
        ' skipped, and the protocol numbers the lines from 1 in document order.
        If lllDoklad.ChildNodes.Item(17).Name = "InvoiceLines" Then
            Dim lY As XmlNode
            Dim j As Integer
            Dim lPolozkaPE As tPolFS = Nothing
            lY = lllDoklad.ChildNodes.Item(17)
            For j = 0 To lY.ChildNodes.Count - 1
                Dim lNY As XmlNode
                lNY = lY.ChildNodes.Item(j)
                writerTXT.Write("Polozka cislo " & (j + 1).ToString)
                writerTXT.WriteLine()
                lPolozkaPE = VytvorPolozkuXmlFaktura(louw, lNY, lDokladFS, lSklad)
                If Not lPolozkaPE Is Nothing Then lDokladFS.Polozky.Add(lPolozkaPE)
            Next
        Else
            Dim i3 As Integer
            For i3 = 0 To lllDoklad.ChildNodes.Count - 1
                If lllDoklad.ChildNodes.Item(i3).Name = "InvoiceLines" Then
                    Dim lX2 As XmlNode
                    Dim lPolozkaPE1 As tPolFS = Nothing
                    Dim j As Integer
                    lX2 = lllDoklad.ChildNodes.Item(i3)
                    For j = 0 To lX2.ChildNodes.Count - 1
                        Dim lNX2 As XmlNode
                        lNX2 = lX2.ChildNodes.Item(j)
                        writerTXT.Write("Polozka cislo " & (j + 1).ToString)
                        writerTXT.WriteLine()
                        lPolozkaPE1 = VytvorPolozkuXmlFaktura(louw, lNX2, lDokladFS, lSklad)
                        If Not lPolozkaPE1 Is Nothing Then lDokladFS.Polozky.Add(lPolozkaPE1)
                    Next
                    Exit For
                End If
            Next
        End If
        If lllDoklad.SelectNodes("TaxTotal").Count = 1 Then
        End If
        If lllDoklad.SelectNodes("LegalMonetaryTotal").Count = 1 Then
        End If


        ' From the first child of PaymentMeans, the element named Details (expected as its third
        ' child) is read. Inside it, child 4 is used as the IBAN, 5 as Swift, 1 as the account
        ' number, 2 as the bank code and 3 as the description.
        If lllDoklad.ChildNodes.Item(20).Name = "PaymentMeans" Then
            Dim lY2 As XmlNode = lllDoklad.ChildNodes.Item(20).ChildNodes.Item(0)
            If lY2.ChildNodes.Item(2).Name = "Details" Then
                ' An account with the same IBAN is reused. Otherwise a new one is created in the
                ' shared luow, which both import methods also pass in here as louw, and it becomes
                ' the organization's main account.
                Dim lUcetSFM = louw.FindObject(Of tBankovyUcet)(
                                          CriteriaOperator.Parse(String.Format("{0} = ?", "IBAN"),
                                          lY2.ChildNodes.Item(2).ChildNodes.Item(4).InnerText))
                If lUcetSFM Is Nothing Then
                    lUcetSFM = New tBankovyUcet(luow)
                    lUcetSFM.Oid = Guid.NewGuid
                    lUcetSFM.IBAN = lY2.ChildNodes.Item(2).ChildNodes.Item(4).InnerText
                    lUcetSFM.Swift = lY2.ChildNodes.Item(2).ChildNodes.Item(5).InnerText
                    lUcetSFM.CisloUctu = lY2.ChildNodes.Item(2).ChildNodes.Item(1).InnerText
                    lUcetSFM.KodBanky = lY2.ChildNodes.Item(2).ChildNodes.Item(2).InnerText
                    lUcetSFM.Popis = lY2.ChildNodes.Item(2).ChildNodes.Item(3).InnerText
                    lOrganizacia.BankoveUcty.Add(lUcetSFM)
                    lOrganizacia.HlavnyUcet = lUcetSFM
                End If
                lDokladFS.BankovyUcet = lUcetSFM
            End If
        Else
            Dim i4 As Integer
            For i4 = 0 To lllDoklad.ChildNodes.Count - 1
                If lllDoklad.ChildNodes.Item(i4).Name = "PaymentMeans" Then
                    Dim lY3 = lllDoklad.ChildNodes.Item(i4).ChildNodes.Item(0)
                    If lY3.ChildNodes.Item(2).Name = "Details" Then
                        Dim lUcetSFM = louw.FindObject(Of tBankovyUcet)(
                                                  CriteriaOperator.Parse(String.Format("{0} = ?", "IBAN"),
                                                  lY3.ChildNodes.Item(2).ChildNodes.Item(4).InnerText))
                        If lUcetSFM Is Nothing Then
                            lUcetSFM = New tBankovyUcet(luow)
                            lUcetSFM.Oid = Guid.NewGuid
                            lUcetSFM.IBAN = lY3.ChildNodes.Item(2).ChildNodes.Item(4).InnerText
                            lUcetSFM.Swift = lY3.ChildNodes.Item(2).ChildNodes.Item(5).InnerText
                            lUcetSFM.CisloUctu = lY3.ChildNodes.Item(2).ChildNodes.Item(1).InnerText
                            lUcetSFM.KodBanky = lY3.ChildNodes.Item(2).ChildNodes.Item(2).InnerText
                            lUcetSFM.Popis = lY3.ChildNodes.Item(2).ChildNodes.Item(3).InnerText
                            lOrganizacia.BankoveUcty.Add(lUcetSFM)
                            lOrganizacia.HlavnyUcet = lUcetSFM
                        End If
                        lDokladFS.BankovyUcet = lUcetSFM
                    End If
                    Exit For
                End If
            Next
        End If

        Return lDokladFS


    End Function

    ''' <summary>
    ''' Finds or creates the organization for a supplier party element. Its first child must be
    ''' Party, whose first child must be PartyIdentification; otherwise it returns Nothing. It works
    ''' in the shared luow.
    ''' </summary>
    Private Function VytvorOrganizaciu(party As XmlNode) As tOrganizacia

        Dim lOrganizacia As tOrganizacia = Nothing

        Dim lAdresa As tAdresa
        Dim lStat As tStat

        Dim lParty = party.ChildNodes.Item(0)

        If lParty.Name = "Party" Then
            'DIC +'-DIC_SELLER_ID -CUST_NAME +'-obchodne meno+DIC 50 znakov
            'ICO +'-DIC_SELLER_ID -CUST_NAME +'-obchodne meno+obchodny register+ DIC 50 znakov
            If lParty.ChildNodes.Item(0).Name = "PartyIdentification" Then
                ' With a single identification child, that child supplies the ICO to search for;
                ' otherwise the third child does. Organizations are matched only by ICO.
                If lParty.ChildNodes.Item(0).ChildNodes.Count = 1 Then
                    lOrganizacia = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0} = ?", "ICO"), lParty.ChildNodes.Item(0).ChildNodes.Item(0).InnerText))
                Else
                    lOrganizacia = luow.FindObject(Of tOrganizacia)(
                                           CriteriaOperator.Parse(String.Format("{0} = ?", "ICO"), lParty.ChildNodes.Item(0).ChildNodes.Item(2).InnerText))
                End If

                If lOrganizacia Is Nothing Then

                    lOrganizacia = New tOrganizacia(luow)
                    ' New organization: Party child 1 gives the name, child 3 the VAT ID, child 4
                    ' the register entry and child 2 the postal address. Each value is taken from
                    ' the first child of those elements.
                    lOrganizacia.ICO = lParty.ChildNodes.Item(0).ChildNodes.Item(2).InnerText
                    lOrganizacia.Nazov = lParty.ChildNodes.Item(1).ChildNodes.Item(0).InnerText
                    lOrganizacia.ICDPH = lParty.ChildNodes.Item(3).ChildNodes.Item(0).InnerText
                    lOrganizacia.ObchodnyRegister = lParty.ChildNodes.Item(4).ChildNodes.Item(0).InnerText

                    lAdresa = New tAdresa(luow)
                    ' Address children 0 to 3 fill street, building number, city and postal code.
                    lAdresa.Ulica = lParty.ChildNodes.Item(2).ChildNodes.Item(0).InnerText
                    lAdresa.Supisne = lParty.ChildNodes.Item(2).ChildNodes.Item(1).InnerText
                    lAdresa.Mesto = lParty.ChildNodes.Item(2).ChildNodes.Item(2).InnerText
                    lAdresa.PSC = lParty.ChildNodes.Item(2).ChildNodes.Item(3).InnerText

                    lStat = Nothing

                    ' If the fifth address child is Country, its first child's text is matched
                    ' against Skratka2. When there is no match or no Country element, the country
                    ' with Skratka2 "Sk" is used.
                    If lParty.ChildNodes.Item(2).ChildNodes.Item(4).Name = "Country" Then
                        lStat = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), lParty.ChildNodes.Item(2).ChildNodes.Item(4).ChildNodes.Item(0).InnerText))
                    End If

                    If lStat Is Nothing Then
                        lStat = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "Sk"))
                    End If

                    ' The single created address is stored as both the billing and the postal
                    ' address.
                    lAdresa.Stat = lStat
                    lOrganizacia.Adresy.Add(lAdresa)
                    lOrganizacia.FakturacnaAdresa = lAdresa
                    lOrganizacia.PostovaAdresa = lAdresa

                End If

            End If
        End If

        Return lOrganizacia

    End Function

    ''' <summary>
    ''' Builds one item for an invoice line and links it to the header. It resolves a stock card in
    ''' steps: the organization's catalog relation, then the line's catalog number in the chosen
    ''' warehouse, then optional card creation, and finally the "." catalog card in warehouse "00".
    ''' </summary>
    Private Function VytvorPolozkuXmlFaktura(louw As UnitOfWorkEcoSun,
                                         lPolozka As XmlNode,
                                         lOasisHlavicka As tDokladFS,
                                         lSklad As tSklad) As tPolFS

        Dim lKarta_Sfm As tKarta
        Dim lPolozkaPE As tPolFS = Nothing
        Dim lPoznamka As String = "bez názvu"

        Dim lOrganizaciaRelacia As tOrganizaciaRelacia
        ' Without a warehouse, cards are searched in warehouse "00"; otherwise in the chosen
        ' warehouse's Cislo.
        Dim SkladCislo As String = "00"
        If lSklad Is Nothing Then
            lSklad = louw.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), "00"))
        Else
            SkladCislo = lSklad.Cislo
        End If

        ' Child 8 of the line holds the item description. Its first child is the name, and the
        ' first children of its second, third and fourth children give PolBC, PolCiSkl and
        ' PolCiKat. The first child of child 7 gives PolMnos.
        Dim PolBC As String = lPolozka.ChildNodes.Item(8).ChildNodes.Item(1).ChildNodes.Item(0).InnerText
        Dim PolCiKat As String = lPolozka.ChildNodes.Item(8).ChildNodes.Item(3).ChildNodes.Item(0).InnerText
        Dim PolCiSkl As String = lPolozka.ChildNodes.Item(8).ChildNodes.Item(2).ChildNodes.Item(0).InnerText
        Dim PolNAzov As String = lPolozka.ChildNodes.Item(8).ChildNodes.Item(0).InnerText
        Dim PolMnos As String = lPolozka.ChildNodes.Item(7).ChildNodes.Item(0).InnerText
        Dim lMJ As String = "ks"

        ' Looks for a relation that maps this supplier's catalog number to one of our catalog
        ' entries.
        lOrganizaciaRelacia = louw.FindObject(Of tOrganizaciaRelacia)(CriteriaOperator.Parse(String.Format("{0} = ? And {1} = ? ", "KatalogoveCislo", "Organizacia"), PolCiKat, lOasisHlavicka.Organizacia))

        If Not lOrganizaciaRelacia Is Nothing Then
            writerTXT.Write("  Najdene katalogove cislo " & PolCiKat & " pre organizaciu " & lOasisHlavicka.Organizacia.Nazov & ". ")
            writerTXT.WriteLine()

            ' A relation exists, so the card is searched by the related catalog entry in the
            ' chosen warehouse. If that warehouse has no such card, the "." card in warehouse "00"
            ' is taken instead.
            lKarta_Sfm = louw.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0} = ?  And ({1}.{2} = ?)", "Katalog", "Sklad", "Cislo"), lOrganizaciaRelacia.Katalog, SkladCislo))

            If Not lKarta_Sfm Is Nothing Then
                writerTXT.Write("  Najdene katalogove cislo organizacie " & PolCiKat & " v sklade cislo " & SkladCislo &
                            " na karte " & lKarta_Sfm.Katalog.Cislo & "  " & lKarta_Sfm.Katalog.Nazov)
                writerTXT.WriteLine()
            Else
                writerTXT.Write("  Nenajdene katalogove cislo organizacie " & PolCiKat & " v sklade cislo " & SkladCislo &
                            " Karta asi je v inom sklade, zapíšeme bodkovú. ")
                writerTXT.WriteLine()

                lKarta_Sfm = louw.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), ".", "00"))
                writerTXT.Write("  Zapiseme na bodkovu polozku. ")
                writerTXT.WriteLine()
            End If

        Else
            writerTXT.Write("  Nenajdene katalogove cislo " & PolCiKat & " pre organizaciu " & lOasisHlavicka.Organizacia.Nazov & ", hladame katalogove cislo v sklade. ")
            writerTXT.WriteLine()
            ' No relation exists, so the card is searched directly by catalog number in the chosen
            ' warehouse.
            lKarta_Sfm = louw.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And  ({2}.{3} = ?)", "Katalog", "KatalogoveCislo", "Sklad", "Cislo"), PolCiKat, SkladCislo))

            If Not lKarta_Sfm Is Nothing Then

                Dim QG As New XPQuery(Of tKarta)(louw)

                ' Counts the cards in that warehouse that share the found card's catalog number.
                ' More than one makes the match ambiguous, so the "." card is used instead.
                Dim lCisloXak = (From kar In QG Where
                                     kar.Katalog.KatalogoveCislo = lKarta_Sfm.Katalog.KatalogoveCislo And kar.Sklad.Cislo = lKarta_Sfm.Sklad.Cislo Select kar.Oid).ToList

                If lCisloXak.Count > 1 Then
                    writerTXT.Write("  Katalogove cislo " & PolCiKat & " sa vyskytuje v sklade " & SkladCislo & " " & lCisloXak.Count.ToString & " krat. ")
                    writerTXT.WriteLine()
                    lKarta_Sfm = louw.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), ".", "00"))
                    writerTXT.Write("  Zapiseme na bodkovu polozku. ")
                    writerTXT.WriteLine()
                Else
                    writerTXT.Write("  Katalogove cislo " & PolCiKat & " sa vyskytuje v sklade " & SkladCislo & " " & lCisloXak.Count.ToString & " krat. Pouzijeme ako polozku.")
                    writerTXT.WriteLine()
                End If

            Else
                writerTXT.Write("  Katalogove cislo " & PolCiKat & " sa nevyskytuje v sklade " & SkladCislo & ".  Ako dalej - zalozime kartu?")
                writerTXT.WriteLine()
            End If

        End If

        ' No card found yet. With the catalog checkbox ticked, creation is attempted; otherwise,
        ' and also when creation returns Nothing, the "." card in warehouse "00" is used.
        If lKarta_Sfm Is Nothing Then

            If CheckEditFajkaKatalog.Checked Then
                writerTXT.Write("  Skusime zalozit kartu :")
                writerTXT.WriteLine()
                lKarta_Sfm = ZalozKartuXML(louw, PolNAzov, lSklad, PolCiSkl, Convert.ToDecimal(ChrTran(PolMnos, ".", ",")), lMJ, PolCiKat, PolBC)
            Else
                lKarta_Sfm = louw.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), ".", "00"))
            End If

            If lKarta_Sfm Is Nothing Then
                lKarta_Sfm = louw.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), ".", "00"))
            End If
        End If


        ' The VAT rate comes from the card, or from its catalog entry when the card has none. The
        ' unit is always looked up by Kod "ks".
        lPolozkaPE = New tPolFS(louw)
        lPolozkaPE.SetDokladFenrevel(lOasisHlavicka)
        lPolozkaPE.SkladKarta = lKarta_Sfm
        lPolozkaPE.DphSadzba = lKarta_Sfm.DphSadzba
        If lPolozkaPE.DphSadzba Is Nothing Then
            lPolozkaPE.DphSadzba = lKarta_Sfm.Katalog.DphSadzba
        End If
        lPolozkaPE.MJ = louw.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), lMJ))

        Dim ZdrojoveMnozstvoMA As Boolean = False
        ' Quantity comes from line child 1, and a value of 0 becomes 1 so the divisions below
        ' cannot divide by zero. Children 2 and 3 are line totals, turned into unit prices by
        ' dividing their absolute value by the quantity.
        lPolozkaPE.Prijem = Convert.ToDecimal(ChrTran(lPolozka.ChildNodes.Item(1).InnerText, ".", ","))
        If lPolozkaPE.Prijem = 0 Then lPolozkaPE.Prijem = 1
        lPolozkaPE.Prijem_mj = lPolozkaPE.Prijem
        lPolozkaPE.CenaBezDph = Math.Abs(Convert.ToDecimal(ChrTran(lPolozka.ChildNodes.Item(2).InnerText, ".", ","))) / lPolozkaPE.Prijem
        lPolozkaPE.CenaDph = Math.Abs(Convert.ToDecimal(ChrTran(lPolozka.ChildNodes.Item(3).InnerText, ".", ","))) / lPolozkaPE.Prijem

        ' Only a negative quantity can give a negative unit price. Example: quantity -2 with total
        ' 100 gives -50, so quantity becomes 2 and the price becomes 50.
        If lPolozkaPE.CenaBezDph < 0 Then
            lPolozkaPE.Prijem = -1 * lPolozkaPE.Prijem
            lPolozkaPE.CenaBezDph = Math.Abs(lPolozkaPE.CenaBezDph)
            lPolozkaPE.CenaDph = Math.Abs(lPolozkaPE.CenaDph)
        End If

        ' The item note joins the name and PolBC, passed through Text2Rtf.
        lPolozkaPE.Poznamka = Text2Rtf(PolNAzov & " " & PolBC)

        Return lPolozkaPE

    End Function
    ''' <summary>
    ''' Creates a catalog entry and/or stock card in its own unit of work and commits it there. It
    ''' then returns the card re-read by key in the caller's Uow, so the item refers to an object of
    ''' the caller's session. It returns Nothing whenever the catalog data conflicts.
    ''' </summary>
    Private Function ZalozKartuXML(Uow As UnitOfWorkEcoSun, iNazov As String, contiSklad As tSklad, RegCis As String, Dph_Proc As Decimal, Tj As String, katcis As String, katcis1 As String) As tKarta

        Dim lKatalog As tKatalog
        Dim lKarta As tKarta = Nothing
        Dim lKartaOID As Guid


        Using louw = New UnitOfWorkEcoSun(Uow.AplikaciaData)

            ' First branch: the catalog number already exists in the catalog.
            lKatalog = louw.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("{0} = ? ", "KatalogoveCislo"), katcis))
            If Not lKatalog Is Nothing Then
                writerTXT.Write("   Nasli sme v katalogu katalogove cislo : " & katcis & " - hladame kartu v skladoch. ")
                writerTXT.WriteLine()
                'vyhladame kartu, 
                lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? ", "Katalog", "KatalogoveCislo"), katcis))
                If Not lKarta Is Nothing Then
                    writerTXT.Write("      Nasli sme kartu s katalogovym cislom : " & katcis & " - karta cislo" & RegCis &
                                    " v sklade " & lKarta.Sklad.Cislo & " - nie je to sklad " & contiSklad.Cislo)
                    writerTXT.WriteLine()
                    Return Nothing
                Else
                    writerTXT.Write("      Nenasli sme kartu s katalogovym cislom : " & katcis & " - asi je iba záznam v katalógu, mozno by sme mohli zalozit ju do skladu " & contiSklad.Cislo & ". Pozor --   skontroluj cmat.")
                    writerTXT.WriteLine()
                    'vyhladame katalog s cislom RegCis vytvorime kartu a pripiseme na dany katalog
                    lKatalog = louw.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("{0} = ? ", "Cislo"), RegCis))
                    ' A catalog entry with number RegCis is reused if its catalog number is empty
                    ' (it is filled in) or equal to katcis. A different catalog number ends
                    ' creation with Nothing.
                    If Not lKatalog Is Nothing Then
                        If lKatalog.KatalogoveCislo.IsEmpty Then
                            lKatalog.KatalogoveCislo = katcis
                            writerTXT.Write("      Nasli sme záznam v katalógu s cislom : " & RegCis & ", zapíšeme mu katalógové číslo " & lKatalog.KatalogoveCislo & ". Založíme aj kartu do skladu " & contiSklad.Cislo)
                            writerTXT.WriteLine()
                        ElseIf (lKatalog.KatalogoveCislo = katcis) Then
                            lKatalog.KatalogoveCislo = katcis
                            writerTXT.Write("      Nasli sme záznam v katalógu s cislom : " & RegCis & ", má aj katalógové číslo " & lKatalog.KatalogoveCislo & ". Založíme aj kartu do skladu " & contiSklad.Cislo)
                            writerTXT.WriteLine()
                        Else
                            writerTXT.Write("      Nasli sme záznam v katalógu s cislom : " & RegCis & ", ale katalógové číslo je " & lKatalog.KatalogoveCislo & ". Nepouzijeme na doklad.")
                            writerTXT.WriteLine()
                            Return Nothing
                        End If
                    Else

                    End If

                    ' The new card is of type 0. Its warehouse is fetched into this unit of work
                    ' by Oid, and it takes the catalog entry's VAT rate.
                    lKarta = New tKartaSkladova(louw)
                    lKarta.Katalog = lKatalog
                    lKarta.Typ = 0

                    lKarta.Sklad = louw.GetObjectByOid(Of tSklad)(contiSklad)
                    lKarta.DphSadzba = lKatalog.DphSadzba                'boloby lepsie razdit vsetko do katalogu a dat tam aj DPH a DPHSadzbu
                    lKatalog.Poznamka = "IsDoc Karta"
                    writerTXT.Write("         Dopísaná do skladu " & contiSklad.Cislo & " Karta : cislo " & lKatalog.Cislo & " - katal.cislo " & katcis & " - JKPOV " & katcis1)
                    writerTXT.WriteLine()

                    ' Commits the new card, and any catalog change, independently of the invoice's
                    ' unit of work, so it is saved even if the invoice is never committed.
                    louw.CommitChanges()

                    'vyhladame v DB prave zalozenu kartu
                    lKartaOID = lKarta.Oid
                    lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0} = ? ", "Oid"), lKartaOID))

                    Return Uow.GetObjectByKey(Of tKarta)(lKartaOID)

                End If

            Else
                ' Second branch: the catalog number is unknown. An existing entry with number
                ' RegCis blocks creation; otherwise a new catalog entry and card are made.
                writerTXT.Write("   Nenasli sme v katalogu katalogove cislo : " & katcis & " - hladame zaznam v katalogu podla cisla . ")
                writerTXT.WriteLine()
                lKatalog = louw.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("{0} = ? ", "Cislo"), RegCis))
                If Not lKatalog Is Nothing Then
                    writerTXT.Write("      Nasli sme katalog s  cislom : " & RegCis & " - jeho katalogove cislo je " & katcis & ". Nemozeme zalozit novy katalog.")
                    writerTXT.WriteLine()
                    Return Nothing
                Else
                    writerTXT.Write("      Nenasli sme katalog s  cislom : " & RegCis & ". Mozeme zalozit novy katalog: " & RegCis & "/" & katcis)
                    writerTXT.WriteLine()
                    lKatalog = New tKatalog(louw)
                    lKatalog.Cislo = RegCis
                    lKatalog.Nazov = iNazov
                    ' The VAT rate is chosen by matching Percento with Dph_Proc. The unit falls
                    ' back to "ks" when Tj is empty.
                    lKatalog.DphSadzba = louw.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Dph_Proc))               'boloby lepsie razdit vsetko do katalogu a dat tam aj DPH a DPHSadzbu
                    lKatalog.MJ = louw.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), If(Tj.IsEmpty, "ks", Tj)))
                    lKatalog.Poznamka = "IsDoc Katalog"
                    lKatalog.KatalogoveCislo = katcis
                    lKatalog.JKPOV = katcis1
                    writerTXT.Write("         Novy katalog : " & RegCis & "/" & katcis & ". Zalozime aj kartu.")
                    writerTXT.WriteLine()
                    lKarta = New tKartaSkladova(louw)
                    lKarta.Katalog = lKatalog
                    lKarta.Typ = 0
                    lKarta.Sklad = louw.GetObjectByOid(Of tSklad)(contiSklad)
                    lKarta.DphSadzba = lKatalog.DphSadzba                'boloby lepsie razdit vsetko do katalogu a dat tam aj DPH a DPHSadzbu
                    lKatalog.Poznamka = "IsDoc Karta"
                    writerTXT.Write("         Dopísaná do skladu " & contiSklad.Cislo & " Karta : cislo " & lKatalog.Cislo & " - katal.cislo " & katcis & " - JKPOV " & katcis1)
                    writerTXT.WriteLine()

                    louw.CommitChanges()

                    'vyhladame v DB prave zalozenu kartu
                    lKartaOID = lKarta.Oid
                    lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0} = ? ", "Oid"), lKartaOID))


                    ' The card saved by the inner commit is returned from the caller's unit of
                    ' work by its Oid.
                    Return Uow.GetObjectByKey(Of tKarta)(lKartaOID)

                End If
            End If

        End Using

    End Function


    ''' <summary>
    ''' Opens a folder picker that starts from the folder already typed in, and writes the chosen
    ''' path back only when the user confirms.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick

        Dim fBrowser As New FolderBrowserDialog
        With fBrowser
            .RootFolder = Environment.SpecialFolder.MyComputer
            .ShowNewFolderButton = True
            .Description = "Adresár pre import"
            .SelectedPath = BButtonEditAdresar.Text
        End With
        If fBrowser.ShowDialog = DialogResult.OK Then
            BButtonEditAdresar.Text = fBrowser.SelectedPath
        End If

    End Sub

    ''' <summary>
    ''' Import starts only after validation. On success the summary is shown and the form closes; on
    ''' failure the collected messages are shown and the form stays open.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click

        Dim lTextNavrat As String = String.Empty

        If Not Validator() Then
            Exit Sub
        End If

        If ImportSpusti(BButtonEditAdresar.Text, lTextNavrat) Then
            Info.Oznam(lTextNavrat)
            Me.Close()
        Else
            Info.Zakaz(lTextNavrat)
        End If

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Lets the user pick one .txt file, starting from the import folder or the Documents folder.
    ''' The file is opened once to check it can be read, and only its name is shown in the field.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick

        Dim OpenFileDialog1 = New OpenFileDialog

        Dim lVyber As String
        Dim lAdresar As String
        Dim lFAikSubo As FileInfo = Nothing
        Dim lPocetSuborov As Integer

        If BButtonEditAdresar.Text = "" Then
            lAdresar = AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        Else
            lAdresar = BButtonEditAdresar.Text
        End If
        OpenFileDialog1.InitialDirectory = lAdresar

        OpenFileDialog1.Filter = "TXT súbor (*.txt)|*.txt"             'Vstup pre vyber suboru
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Multiselect = False

        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            lPocetSuborov = OpenFileDialog1.FileNames.Length
            If lPocetSuborov = 1 Then

                Dim stream As IO.Stream             'otvor vybrany subor pre citanie (nemoze byt otvoreny v niecim inom)
                Try
                    ' Opening fails if another program holds the file; the Catch turns that into
                    ' Nothing, which leads to the message below.
                    stream = OpenFileDialog1.OpenFile()
                Catch
                    stream = Nothing
                End Try

                If Not stream Is Nothing Then
                    lVyber = OpenFileDialog1.FileName
                    lFAikSubo = New System.IO.FileInfo(lVyber)
                    BButtonEditSubor.Text = lFAikSubo.Name

                    ' The check stream is closed straight away so the file is not kept locked.
                    stream.Close()             'je potrebne zavriet subor
                    stream.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same picker as the one above, but it fills BButtonEditSuborPol with the chosen file's name.
    ''' </summary>
    Private Sub BButtonEditSuborPol_ButtonClick_1(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSuborPol.ButtonClick

        Dim OpenFileDialog1 = New OpenFileDialog

        Dim lVyber As String
        Dim lAdresar As String
        Dim lFAikSubo As FileInfo = Nothing
        Dim lPocetSuborov As Integer

        If BButtonEditAdresar.Text = "" Then
            lAdresar = AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        Else
            lAdresar = BButtonEditAdresar.Text
        End If
        OpenFileDialog1.InitialDirectory = lAdresar

        OpenFileDialog1.Filter = "TXT súbor (*.txt)|*.txt"             'Vstup pre vyber suboru
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Multiselect = False

        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            lPocetSuborov = OpenFileDialog1.FileNames.Length
            If lPocetSuborov = 1 Then

                Dim stream As IO.Stream             'otvor vybrany subor pre citanie (nemoze byt otvoreny v niecim inom)
                Try
                    stream = OpenFileDialog1.OpenFile()
                Catch
                    stream = Nothing
                End Try

                If Not stream Is Nothing Then
                    lVyber = OpenFileDialog1.FileName
                    lFAikSubo = New System.IO.FileInfo(lVyber)
                    BButtonEditSuborPol.Text = lFAikSubo.Name

                    stream.Close()             'je potrebne zavriet subor
                    stream.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If
            End If
        End If

    End Sub


#End Region


End Class
End Namespace
