' Imports data-pack XML files into the application, either one file or every entry of a prepared
' batch list. ImportSpusti1 walks the batch list (or builds a one-entry list from its arguments),
' checks each source folder and its Zaloha backup folder, calls ImportXML, and builds a status
' text from the shared fields zoznamICO, zoznamFAK and pocetpol. ImportXML loads the file and
' visits every child of each dat:dataPack root. It hands address-book, order and invoice blocks to
' the Vytvor* builders, then moves the file into Zaloha. Option Compare Text makes the string
' comparisons here, such as lodkial = "PE" and the Select Case on document types,
' case-insensitive.
Option Compare Text

Imports System.IO
Imports System.Xml
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportInePohoda
    Inherits ObneDor.Fw.Win.bXtraForm

#Region "public konštruktor"

    ''' <summary>
    ''' Only builds the controls; lodkial stays unset, so ImportXML imports no invoice type with
    ''' this constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' odkial selects which invoice types ImportXML accepts: "PE" takes received invoices and
    ''' credit notes, "VE" takes issued ones. The shared counters are cleared here, so the first
    ''' summary from ImportSpusti1 starts empty.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal odkial As String, Optional ByVal objektImportu As ObneDor.Fw.Data.XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()
        lodkial = odkial
        lObjektImportu = objektImportu
        zoznamICO = ""
        zoznamFAK = ""
        pocetpol = 0
        Icon = ObneDor.Fw.Win.AplikaciaWin.MainForm.Icon
    End Sub

#End Region

#Region "private metódy"

    ''' <summary>
    ''' Fails when the folder box is empty. A missing folder is rejected only when no batch list is
    ''' prepared; with a non-empty list it is accepted, because each entry carries its own folder.
    ''' </summary>
    Private Function Validator() As Boolean
        If BButtonEditAdresar.Text.IsEmpty Then
            ObneDor.Fw.Win.Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        End If
        If Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then
            If (ZoznamSuborovPreHromadnyImport Is Nothing OrElse
                    ZoznamSuborovPreHromadnyImport.Count = 0) Then
                ObneDor.Fw.Win.Info.Zakaz("Zadaný adresár neexistuje!")
                BButtonEditAdresar.Select()
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns True only if every listed file imported. A failure appends a message, clears the
    ''' result and moves on to the next entry. pAdresar and pSubor are used only when no batch list
    ''' is set.
    ''' </summary>
    Private Function ImportSpusti1(ByVal pAdresar As String, ByVal pSubor As String, ByRef pTextNavrat As String) As Boolean
        Dim lAdresar As DirectoryInfo
        Dim lZaloha As DirectoryInfo
        Dim lSubor As FileInfo
        Dim lPocetSuborov As Integer
        Dim lSprav1 As String = String.Empty

        ImportSpusti1 = True
        pTextNavrat = String.Empty

        If (ZoznamSuborovPreHromadnyImport Is Nothing OrElse
                ZoznamSuborovPreHromadnyImport.Count = 0) Then
            ' An empty list is replaced by one entry, so one loop serves single and batch imports.
            ' The list stays assigned afterwards, so later calls reuse it and Validator no longer
            ' rejects a missing folder.
            ZoznamSuborovPreHromadnyImport = New List(Of (String, String))
            ZoznamSuborovPreHromadnyImport.Add((pAdresar, pSubor))
        End If

        For Each itm As (adresar As String, subor As String) In ZoznamSuborovPreHromadnyImport
            ' ImportXML uses only this file's Name and re-roots it under the entry's folder; for
            ' example, subor "x\a.xml" with adresar "D:\in" reads "D:\in\a.xml".
            lSubor = New FileInfo(itm.subor)
            lAdresar = New DirectoryInfo(itm.adresar)
            lZaloha = New DirectoryInfo(Path.Combine(lAdresar.FullName, "Zaloha"))
            ' The Zaloha folder is created only after the source folder is confirmed; an entry
            ' failing either check is skipped without importing.
            If Not ObneDor.Fw.Base.Subory.AdresarKontrola(lAdresar.FullName) Then
                pTextNavrat &= String.Format("Adresár ""{0}"" neexistuje!", lAdresar.FullName) & vbCrLf
                ImportSpusti1 = False
            ElseIf Not ObneDor.Fw.Base.Subory.AdresarKontrolaVytvor(lZaloha.FullName, True) Then
                pTextNavrat &= String.Format("Nie je možné vytvoriť adresár ""{0}""!", lZaloha.FullName) & vbCrLf
                ImportSpusti1 = False
            Else
                ' Cleared per file, so an earlier file's error is not appended twice.
                lSprav1 = ""
                Dim pSprava2 As String = String.Empty
                If Not ImportXML(lSubor, lAdresar, lZaloha, lSprav1, pSprava2) Then
                    pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lSprav1, vbCrLf)
                    ImportSpusti1 = False
                Else
                    ' Counts only successful files; the running value appears in each summary.
                    lPocetSuborov += 1
                End If
                ' A summary is appended after every file, so a batch produces one summary per
                ' file. pocetpol is the child count of the last data pack read, not a total. The
                ' repeat count is the number of commas in zoznamFAK; for example, a list holding
                ' two commas reports 2.
                If zoznamICO.IsEmpty Then
                    If zoznamFAK.IsEmpty Then
                        pTextNavrat = String.Format("{0}{1}Spracované súbory: {2}, položky: {3}{4}{5} ", pTextNavrat, vbCrLf, lPocetSuborov, pocetpol, vbCrLf, pSprava2)
                    Else
                        pTextNavrat = String.Format("{0}{1}Spracované súbory: {2}, položky: {3}{4}{5}{6}Opakovaný import ({7}): {8} ", pTextNavrat, vbCrLf, lPocetSuborov, pocetpol, vbCrLf, pSprava2, vbCrLf, zoznamFAK.CountOccurrences(","), zoznamFAK)
                    End If
                Else
                    If zoznamFAK.IsEmpty Then
                        pTextNavrat = String.Format("{0}{1}Spracované súbory: {2}. Chýbajú organizácie: {3}{4}{5}", pTextNavrat, vbCrLf, lPocetSuborov, zoznamICO, vbCrLf, pSprava2)
                    Else
                        pTextNavrat = String.Format("{0}{1}Spracované súbory: {2}. Chýbajú organizácie: {3}{4}{5}{6}Opakovaný import ({7}):  {8}", pTextNavrat, vbCrLf, lPocetSuborov, zoznamICO, vbCrLf, pSprava2, vbCrLf, zoznamFAK.CountOccurrences(","), zoznamFAK)
                    End If
                End If
                ' Strips CR/LF from both ends and adds one CRLF, so blank lines don't accumulate
                ' between summaries.
                pTextNavrat = pTextNavrat.Trim($"{vbCr}{vbLf}".ToCharArray) + vbCrLf
            End If
        Next

    End Function

    ''' <summary>
    ''' Returns False only when the source file is missing or cannot be moved to the backup folder.
    ''' Unknown document types just add warnings to pSprava2. Exceptions from loading or from the
    ''' builders are not caught here.
    ''' </summary>
    Private Function ImportXML(ByVal pSubor As FileInfo, ByVal pAdresar As DirectoryInfo, ByVal pZaloha As DirectoryInfo, ByRef pTextNavrat As String, ByRef pSprava2 As String) As Boolean
        Dim lSubor As FileInfo
        Dim lSubor1 As FileInfo
        Dim lNazovSuboru As String
        Dim lNazovSpracovanehoSuboru As String

        ImportXML = True

        ' Counts items per unrecognized type name for the warnings at the end.
        Dim nepoznanyTypDokladu As New Dictionary(Of String, Integer)
        Dim addNepoznanyTypDokladu = Sub(ByVal typ As String)
                                         If nepoznanyTypDokladu.ContainsKey(typ) Then
                                             nepoznanyTypDokladu(typ) += 1
                                         Else
                                             nepoznanyTypDokladu.Add(typ, 1)
                                         End If
                                     End Sub

        lNazovSuboru = pSubor.Name
        ' lSubor is the backup target in Zaloha; lSubor1 is the source file in the import folder.
        lSubor = New FileInfo(Path.Combine(pZaloha.FullName, lNazovSuboru))
        lSubor1 = New FileInfo(Path.Combine(pAdresar.FullName, lNazovSuboru))
        If Not lSubor1.Exists Then
            pTextNavrat &= String.Format("Súbor ""{0}"" neexistuje!", lSubor1.FullName) & vbCrLf
            Return False
        End If
        Dim lInfoSubor As New FileInfo(lSubor1.FullName)
        lNazovSpracovanehoSuboru = Path.Combine(lInfoSubor.DirectoryName, "Sprac_" & lInfoSubor.Name)

        ' The helper gets both the source path and the same folder's path with the "Sprac_"
        ' prefix.
        lXml = New ObneDor.Fw.Win.XMLHelper(lSubor1.FullName, lNazovSpracovanehoSuboru)

        ' These starting values are overwritten before use.
        Dim pocetDataPack As Integer = 3
        Dim dataPackIndex As Integer = 0
        Dim pocetDataPackPrvkov As Integer = 3
        Dim dataPackItemIndex As Integer = 0
        Dim lBlok As XmlNode = Nothing
        Dim lBlok1 As XmlNode = Nothing

        xmlDoc = New XmlDocument()
        xmlDoc.Load(lSubor1.FullName)

        ' Vytvoř XmlNamespaceManager a přidejte namespaces
        Dim nsmgr As New XmlNamespaceManager(xmlDoc.NameTable)
        nsmgr.AddNamespace("dat", "http://www.stormware.cz/schema/version_2/data.xsd")
        nsmgr.AddNamespace("inv", "http://www.stormware.cz/schema/version_2/invoice.xsd")
        nsmgr.AddNamespace("typ", "http://www.stormware.cz/schema/version_2/type.xsd")
        nsmgr.AddNamespace("adb", "http://www.stormware.cz/schema/version_2/addressbook.xsd")
        nsmgr.AddNamespace("ord", "http://www.stormware.cz/schema/version_2/order.xsd")

        ' The path is relative to the document, so only a root element dat:dataPack matches. Any
        ' other root yields zero packs, and the file is still moved to backup.
        Dim dataPackNodes As XmlNodeList = xmlDoc.SelectNodes("dat:dataPack", nsmgr)
        pocetDataPack = dataPackNodes.Count

        For dataPackIndex = 0 To pocetDataPack - 1
            Dim dataPackNode As XmlNode = dataPackNodes.Item(dataPackIndex)
            ' Every child node counts as an item and is stored in pocetpol, overwriting the
            ' previous pack's count.
            pocetDataPackPrvkov = dataPackNode.ChildNodes.Count
            pocetpol = pocetDataPackPrvkov
            ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(lSubor1.FullName, String.Empty, pocetDataPackPrvkov.ToString, -1, True, False)
            For dataPackItemIndex = 0 To pocetDataPackPrvkov - 1
                ' pokracujem v dataPack, postupne prechadzam prveky typu dataPackItem
                Dim dataPackItemNode As XmlNode = dataPackNode.ChildNodes.Item(dataPackItemIndex)
                ' One item can hold an address-book, an order and an invoice block; each is looked
                ' up independently. Changes are committed right after each address-book block, but
                ' not after orders or invoices.
                lBlok = dataPackItemNode.SelectSingleNode("adb:addressbook", nsmgr)
                If lBlok IsNot Nothing Then
                    VytvorAddressbook(lBlok, nsmgr)
                    luow.CommitChanges()
                End If
                lBlok = dataPackItemNode.SelectSingleNode("ord:order", nsmgr)
                If lBlok IsNot Nothing Then
                    lBlok1 = lBlok("ord:orderHeader")
                    Dim lTypOrder As String = lBlok1("ord:orderType").InnerText
                    Select Case lTypOrder
                        Case "receivedOrder"
                            VytvorReceivedOrder(lBlok, nsmgr)
                        ' issuedOrder is recognized and ignored, so it is not reported as unknown.
                        Case "issuedOrder"
                        Case Else
                            addNepoznanyTypDokladu(lTypOrder)
                    End Select
                End If
                lBlok = dataPackItemNode.SelectSingleNode("inv:invoice", nsmgr)
                If lBlok IsNot Nothing Then
                    lBlok1 = lBlok.Item("inv:invoiceHeader")
                    If lBlok1 IsNot Nothing Then
                        Dim lTypInvoice As String = lBlok1("inv:invoiceType").InnerText
                        Select Case lTypInvoice
                            ' A known invoice type is built only when it matches lodkial; a
                            ' received invoice in a "VE" import is skipped without a warning.
                            ' Credit notes go to the same builder with True.
                            Case "receivedInvoice"
                                ' ImportInePohoda pozer zasa dvojaky vstup jedine v PE a VE vyskytuju sa tieto typy faktur
                                If lodkial = "PE" Then VytvorReceivedInvoice(lBlok, nsmgr, False)
                            Case "receivedCreditNotice"
                                ' ImportInePohoda pozer zasa dvojaky vstup jedine v PE a VE vyskytuju sa tieto typy faktur
                                If lodkial = "PE" Then VytvorReceivedInvoice(lBlok, nsmgr, True)
                            Case "issuedInvoice"
                                ' ImportInePohoda pozer zasa dvojaky vstup jedine v PE a VE vyskytuju sa tieto typy faktur
                                If lodkial = "VE" Then VytvorIssuedInvoice(lBlok, nsmgr, False, lSubor1.FullName)
                            Case "issuedCreditNotice"
                                ' ImportInePohoda pozer zasa dvojaky vstup jedine v PE a VE vyskytuju sa tieto typy faktur
                                If lodkial = "VE" Then VytvorIssuedInvoice(lBlok, nsmgr, True, lSubor1.FullName)
                            Case Else
                                addNepoznanyTypDokladu(lTypInvoice)
                        End Select
                    End If
                End If
                ' Item 0 shows no progress step; with 5 items, items 1 to 4 show "Invoices 1/5"
                ' through "Invoices 4/5".
                If dataPackItemIndex = 0 Then Continue For

                ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress($"Invoices {dataPackItemIndex}/{pocetDataPackPrvkov}", String.Empty, String.Empty, dataPackItemIndex, False, False)
            Next
            ' Sent once per pack after all its items.
            ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        Next
        ' An older backup with the same name is deleted first, because MoveTo fails when the
        ' target exists.
        ObneDor.Fw.Base.Subory.SuborVymaz(lSubor.FullName)
        Try
            lSubor1.MoveTo(lSubor.FullName)
        Catch ex As Exception
            pTextNavrat &= String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", lSubor1.FullName, lSubor.FullName) & vbCrLf
            ImportXML = False
        End Try

        ' One warning line per unknown type with its count; for example, two items of one unknown
        ' type produce a single line ending "(2) - tieto neboli importované".
        If nepoznanyTypDokladu.Count > 0 Then
            For Each typ In nepoznanyTypDokladu
                pSprava2 &= String.Format("POZOR - XML obsahuje záznamy s nerozpoznaným typom dokladu: {0} ({1}) - tieto neboli importované", typ.Key, typ.Value) & vbCrLf
            Next
        End If

    End Function

#End Region

End Class
End Namespace
