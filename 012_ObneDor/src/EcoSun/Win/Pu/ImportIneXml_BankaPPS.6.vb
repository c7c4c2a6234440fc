' Builds a plain-text preview of a bank payment XML file before it is imported, and shows it to
' the user in a dialog. ImportXMLPozriet finds the file by name in the working folder and walks a
' fixed chain of nodes down to the payment records. It writes one report line per record, then
' totals and a comparison with lObjektImportu.Ciastka, into a "Pozriet_" file. It also fills the
' shared fields lXml, xmlDoc and luow. Other members of the class may read those fields later.
Imports System.IO
Imports System.Windows.Forms
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
Partial Public Class ImportIneXml_BankaPPS : Inherits bXtraForm


    ''' <summary>
    ''' Returns False with a message in pTextNavrat only when the file is missing from pAdresar, and
    ''' True otherwise. Errors from loading the XML or from converting amounts are not caught here.
    ''' </summary>
    Private Function ImportXMLPozriet(ByVal pSubor As FileInfo, ByVal pAdresar As DirectoryInfo, ByVal pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim rData As Boolean = True
        Dim prevodTabulka As String = "abcd"

        pTextNavrat = String.Empty

        'spracovaný
        Dim fsprac As New FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
        ' Only pSubor's name is used. The file is looked up in pAdresar, not at pSubor's own path.
        Dim flist As New FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))

        If Not flist.Exists Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", flist.FullName)
            Return False
        End If

        Dim frist As New FileInfo(flist.FullName)

        ' The helper is given the source path and a "Sprac_" path in the backup folder. It is
        ' stored in the shared lXml field.
        lXml = New XMLHelper(flist.FullName, Path.Combine(pZaloha.FullName, "Sprac_" & frist.Name))


        ' The report sits next to the source file. FileMode.Create overwrites any earlier report
        ' with the same name.
        Dim lPosun As New FileInfo(Path.Combine(pAdresar.FullName, "Pozriet_" & frist.Name))

        ' Windows-1250 encoding keeps Slovak characters readable in the report.
        Dim writeTextAs As New StreamWriter(lPosun.Open(FileMode.Create), System.Text.Encoding.GetEncoding(1250))

        Dim prechod As Integer = 0
        Dim prechodPoloziek As Integer = 0
        Dim pocPoloziekDok As Integer = 3
        Dim prechodAtributov As Integer = 0
        Dim prechodAtributovPolozky As Integer = 0
        Dim pocAtributov As Integer = 3

        xmlDoc = New System.Xml.XmlDocument()
        xmlDoc.Load(flist.FullName)

        ' lObjektImportu must be an XpoEcoSun, or this cast throws. Its unit of work is kept in
        ' the shared luow field.
        luow = CType(lObjektImportu, XpoEcoSun).Uow

        Dim xmlnodUvodna As System.Xml.XmlNodeList
        Dim xmlNodItem As System.Xml.XmlNode
        Dim xmlNodList As System.Xml.XmlNodeList
        Dim xmlNodItem0 As System.Xml.XmlNode
        Dim xmlNodListA As System.Xml.XmlNodeList
        Dim xmlNodItem1 As System.Xml.XmlNode
        Dim xmlNodListB As System.Xml.XmlNodeList
        Dim xmlNodItem2 As System.Xml.XmlNode
        Dim xmlNodListC As System.Xml.XmlNodeList
        Dim xmlNodItem3 As System.Xml.XmlNode
        Dim xmlNodePoloz As System.Xml.XmlNodeList
        Dim xmlNodePolozkaItem As System.Xml.XmlNode

        Dim xmlAtributy As System.Xml.XmlAttributeCollection
        Dim xmlAtributyPoloz As System.Xml.XmlAttributeCollection

        Dim hodnotaVK As String = ""
        Dim hodnotaSS As String = ""
        Dim hodnotaVS As String = ""
        Dim hodnotaDA As String = "aa"
        Dim hodnotaZP As String = "aa"
        Dim datumPodania As String = ""
        Dim datumVypisu As String = ""
        Dim ucetBanka As String = ""
        Dim ucetKlienta As String = ""
        Dim kodPredpisu As String = ""
        Dim kodPri As String = ""
        Dim ktoraSize As Integer = 0
        Dim sumaSS As Decimal = 0
        Dim DecimalPPS As Decimal = 0
        Dim spoluSS As Decimal = 0
        Dim spoluZT As Decimal = 0


        ' The XPath is relative to the document, so the root element must be fyzicky_subor. At
        ' each level only the first matching node is used. If any level is missing, the report
        ' stays empty.
        xmlnodUvodna = xmlDoc.SelectNodes("fyzicky_subor")

        If (xmlnodUvodna.Count > 0) Then
            xmlNodItem = xmlnodUvodna.Item(0)

            xmlNodList = xmlNodItem.SelectNodes("uvodna_veta_fyzickeho_suboru")

            If (xmlNodList.Count > 0) Then
                xmlNodItem0 = xmlNodList.Item(0)
                xmlAtributy = xmlNodItem0.Attributes
            End If

            datumVypisu = lObjektImportu.Datum.ToString

            xmlNodListA = xmlNodItem.SelectNodes("logicke_subory")

            If (xmlNodListA.Count > 0) Then
                xmlNodItem1 = xmlNodListA.Item(0)
                xmlNodListB = xmlNodItem1.SelectNodes("logicky_subor")

                If (xmlNodListB.Count > 0) Then

                    xmlNodItem2 = xmlNodListB.Item(0)
                    xmlNodListC = xmlNodItem2.SelectNodes("datove_vety")

                    If (xmlNodListC.Count > 0) Then
                        xmlNodItem3 = xmlNodListC.Item(0)

                        'nacyklit datovu vetu
                        xmlNodePoloz = xmlNodItem3.SelectNodes("datova_veta")
                        ' The column header is written only once the datove_vety node is found.
                        writeTextAs.WriteLine("Pc    Banka     Datum               KS         SS                     VS           Suma       Sadzba")

                        If (xmlNodePoloz.Count > 0) Then
                            pocPoloziekDok = xmlNodePoloz.Count
                            For prechodPoloziek = 0 To xmlNodePoloz.Count - 1
                                xmlNodePolozkaItem = xmlNodePoloz.Item(prechodPoloziek)
                                xmlAtributyPoloz = xmlNodePolozkaItem.Attributes
                                pocAtributov = xmlAtributyPoloz.Count
                                ' Attribute names must match exactly, and other attributes are
                                ' ignored. The variables are not reset between records, so a
                                ' record without an attribute repeats the previous record's value,
                                ' and its amount is added to the totals again.
                                For prechodAtributov = 0 To pocAtributov - 1

                                    Select Case xmlAtributyPoloz.Item(prechodAtributov).Name

                                        Case "suma_platba"
                                            hodnotaDA = xmlAtributyPoloz.Item(prechodAtributov).Value
                                            ' The dot is replaced by a comma before
                                            ' Convert.ToDecimal. That call parses with the current
                                            ' culture, so the result depends on the machine's
                                            ' settings.
                                            sumaSS = Convert.ToDecimal(Retazce.ChrTran(hodnotaDA, ".", ","))

                                        Case "suma_sadzby_za_spracovanie"
                                            hodnotaZP = xmlAtributyPoloz.Item(prechodAtributov).Value
                                            DecimalPPS = Convert.ToDecimal(Retazce.ChrTran(hodnotaZP, ".", ","))
                                            ' The fee is stored as a negative number, so spoluSS +
                                            ' spoluZT gives the net amount.
                                            DecimalPPS = DecimalPPS * (-1)

                                        ' ucet_banka goes into ucetKlienta, and that value is
                                        ' printed under the "Banka" column.
                                        Case "ucet_banka"
                                            ucetKlienta = xmlAtributyPoloz.Item(prechodAtributov).Value

                                        Case "ucet_zaklad"
                                            ucetBanka = xmlAtributyPoloz.Item(prechodAtributov).Value

                                        Case "datum_podania"
                                            datumPodania = xmlAtributyPoloz.Item(prechodAtributov).Value

                                        ' The constant symbol is kept in hodnotaVS and the
                                        ' variable symbol in hodnotaVK. Printing VS, SS, VK then
                                        ' matches the header order KS, SS, VS.
                                        Case "konstantny_symbol"
                                            hodnotaVS = xmlAtributyPoloz.Item(prechodAtributov).Value

                                        Case "variabilny_symbol"
                                            hodnotaVK = xmlAtributyPoloz.Item(prechodAtributov).Value

                                        Case "specificky_symbol"
                                            hodnotaSS = xmlAtributyPoloz.Item(prechodAtributov).Value
                                    End Select

                                Next
                                ' The raw attribute strings are printed, so the fee appears here
                                ' without the minus sign.
                                writeTextAs.WriteLine(prechodPoloziek.ToString + " .... " + ucetKlienta + " .... " + datumPodania + " .... " + hodnotaVS + " .... " + hodnotaSS + " .... " + hodnotaVK + " .... " + hodnotaDA + " .... " + hodnotaZP)
                                spoluSS = spoluSS + sumaSS
                                spoluZT = spoluZT + DecimalPPS
                            Next
                        End If
                        writeTextAs.WriteLine("------------------------------------------------------- SPOLU : " + spoluSS.ToString + "     " + spoluZT.ToString)
                        ' Example: payments 100 and 50 with fees 1 and 0.5 give spoluSS 150 and
                        ' spoluZT -1.5. PPS is then 148.5. If Ciastka is 148.5, Rozdiel is 148.5 -
                        ' 150 + 1.5 = 0.
                        writeTextAs.WriteLine("Datum " + lObjektImportu.Datum.Date.ToString + "   Ciastka  " + lObjektImportu.Ciastka.ToString + "              PPS " + (spoluSS + spoluZT).ToString + "   Rozdiel " + ((lObjektImportu.Ciastka - spoluSS) - spoluZT).ToString)
                    End If
                End If
            End If
        End If
        ' Closing the writer flushes the report to disk before the dialog reads it.
        writeTextAs.Close()

        Dim dlg1 As New DialogEditSubor

        ' The dialog is modal, so this method waits until the user closes the preview.
        If lPosun.Exists Then
            dlg1.UkazOkno(lPosun, 10)
            dlg1.Text = "Prezeranie: " & lPosun.Name
            dlg1.ShowDialog()
            dlg1.Dispose()
        End If

        ' True is returned even when no records were found.
        Return rData

    End Function


End Class
End Namespace
