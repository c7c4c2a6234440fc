' Exports the order documents selected in the grid as EANCOM ORDERS text files, one file per
' document, and handles the toolbar buttons for a CSV import, an XML EDI export, invoice creation
' and closing the hosting form. ExportTXTLIRA does the export: it asks for a target folder, skips
' documents already flagged as EDI-exchanged, writes the segments in a fixed order, and commits
' the unit of work after each file. The field zoznamFA collects the numbers of skipped orders for
' the closing summary. VratLIRA_UNB and VratLIRA_NAD build single header and party segments from
' the same settings the export reads.
Option Compare Text
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.IO
Imports System.Text
Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridOVPFD
    Inherits uPanelGrid

#Region "Vlastnosti"

#End Region


#Region "Metody pre Edi"

#Region "špecifické metody pre generovanie Lira "

    ''' <summary>
    ''' Writes one file per selected order in the chosen folder. Every text value is concatenated
    ''' without escaping, and each segment ends with an apostrophe.
    ''' </summary>
    Private Sub ExportTXTLIRA(ByVal modifikacia As Integer)
        Dim dlgAdresar As New FormVyberZGriduAdresar(oAplikaciaWin, FindForm, Uow, Me _
            , "Export objednávok do .LIRA súboru" _
            , "Exportovať" _
            , False _
            )
        ' Cancelling the folder dialog ends the export before anything is read or written.
        If dlgAdresar.ShowDialogSun(Me) = DialogResult.Cancel Then
            Return
        End If
        ' The selection comes from the same dialog; Nothing means there is nothing to export.
        Dim oznacene As XPCollectionSun = DajOznaceneEdi(dlgAdresar)
        If oznacene Is Nothing Then
            Return
        End If
        Dim globalNast As NastaveniaEcoSun = DirectCast(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia
        Dim vlastnaOrganizacia As tOrganizacia = DirectCast(globalNast.Global.VlastnaOrganizacia, tOrganizacia)
        Dim cestaexportu As String = dlgAdresar.Adresar
        ' An empty or missing folder only shows a refusal message, so no file is created and
        ' nothing is committed.
        If cestaexportu.IsEmpty Then
            Info.Zakaz("Nebol zvolený cieľový priečinok")
        ElseIf Not My.Computer.FileSystem.DirectoryExists(cestaexportu) Then
            Info.Zakaz("Cieľový priečinok neexistuje")
        Else
            Dim nastOasis As tNastaveniaOasisGlobal = DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
            Cursor = Cursors.WaitCursor
            Dim poradieFaktury As String = ""
            Dim VARDELI As String = ""
            Dim poradieRiadkoch As Integer = 0
            Dim prevadzkaDorucenia As tPrevadzka = Nothing
            ' zoznamFA is a class field, so it is cleared here to keep orders skipped in an
            ' earlier run out of this summary.
            zoznamFA = ""
            For Each Faktura As tDokladOVPFD In oznacene
                ' zatiaľ vypočutý predpoklad že doklady vystavené z externej OV nemajú EDI - nemusí to byť pravda
                If CType(Faktura, tDoklad).EdiExpImp Then
                    zoznamFA += CType(Faktura, tDokladOPF).CisloOBJ.ToString + ","
                    Continue For
                End If
                ' For example, order 123 on PF 45 gives LIRA_123_PF45.txt. FileMode.Create
                ' overwrites an existing file of that name, and code page 1250 sets the byte
                ' encoding of the text.
                Dim nazovsuboru = "LIRA_" & CType(Faktura, tDokladOPF).CisloOBJ & "_PF" & CType(Faktura, tDokladOPF).CisloPF & ".txt"
                Dim target = New FileInfo(Path.Combine(cestaexportu, nazovsuboru))
                Dim sw = New StreamWriter(target.Open(FileMode.Create), Encoding.GetEncoding(1250))
                Dim DatumXS As String = ""
                If CType(Faktura, tDokladFenrevelShop).Datum.IsNotEmpty Then
                    DatumXS = CType(Faktura, tDokladFenrevelShop).Datum.Date
                Else
                    DatumXS = ""
                End If
                ' Interchange header: own EAN as sender, the document organization's EAN as
                ' recipient, the document date as yyMMdd:HHmm, and the order number as reference.
                ' A missing EAN is written as the placeholder EANnevyplneny.
                sw.WriteLine("UNB+UNOC:2+" & If(vlastnaOrganizacia.EAN.IsEmpty, "EANnevyplneny", vlastnaOrganizacia.EAN) & ":14+" & If(CType(Faktura, tDokladFenrevelShop).Organizacia.EAN.IsEmpty, "EANnevyplneny", CType(Faktura, tDokladFenrevelShop).Organizacia.EAN) & ":14+" & CType(Faktura, tDokladFenrevelShop).Datum.ToString("yyMMdd:HHmm") & "+" & CType(Faktura, tDokladOPF).CisloOBJ & "+++++EANCOM'")
                SW.WriteLine("UNH+" & CType(Faktura, tDokladOPF).CisloOBJ & "+ORDERS:D:96A:UN:EAN008'")
                SW.WriteLine("BGM+220::9+" & CType(Faktura, tDokladOPF).CisloOBJ & "'")
                SW.WriteLine("DTM+2:" + CType(Faktura, tDokladFenrevelShop).Datum.ToString("yyyyMMdd") + ":102'")
                SW.WriteLine("DTM+137:" + CType(Faktura, tDoklad).DatumV.ToString("yyyyMMdd") + ":102'")
                ' Free text is the description and the note joined by an underscore, so both parts
                ' are present even when one is empty.
                SW.WriteLine("FTX+PUR+++" + CType(Faktura, tDoklad).Popis + "_" + CType(Faktura, tDoklad).PoznamkaText + "'")
                SW.WriteLine("RFF+ON+" & CType(Faktura, tDokladOPF).CisloOBJ & "'")
                ' Buyer party is the own organization. Spaces are removed from the postal code,
                ' and a missing country falls back to SK.
                SW.WriteLine("NAD+BY+" + If(vlastnaOrganizacia.EAN.IsEmpty, "EANnevyplneny", vlastnaOrganizacia.EAN) + "::9++" + vlastnaOrganizacia.Nazov + "+" + vlastnaOrganizacia.FakturacnaAdresa.UlicaPlusCislo + "+" + vlastnaOrganizacia.FakturacnaAdresa.Mesto + "++" + If(vlastnaOrganizacia.FakturacnaAdresa.PSC.IsEmpty, "", ChrTran(vlastnaOrganizacia.FakturacnaAdresa.PSC, " ", "")) + "+" + If(vlastnaOrganizacia.FakturacnaAdresa.Stat Is Nothing, "SK", vlastnaOrganizacia.FakturacnaAdresa.Stat.Skratka2) + "'")

                ' Supplier party uses the document organization's name and EAN with the document's
                ' own billing address, not the organization's.
                SW.WriteLine("NAD+SU+" + If(CType(Faktura, tDokladFenrevelShop).Organizacia.EAN.IsEmpty, "EANnevyplneny", CType(Faktura, tDokladFenrevelShop).Organizacia.EAN) + "::9++" + CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov + "+" + CType(Faktura, tDoklad).FakturacnaAdresa.UlicaPlusCislo + "+" + If(CType(Faktura, tDoklad).FakturacnaAdresa.Mesto.IsEmpty, "SK", CType(Faktura, tDoklad).FakturacnaAdresa.Mesto) + "++" + If(CType(Faktura, tDoklad).FakturacnaAdresa.PSC.IsEmpty, "", ChrTran(CType(Faktura, tDoklad).FakturacnaAdresa.PSC, " ", "")) + "+" + If(CType(Faktura, tDoklad).FakturacnaAdresa.Stat Is Nothing, "SK", CType(Faktura, tDoklad).FakturacnaAdresa.Stat.Skratka2) + "'")

                ' Delivery point comes first from the document's HS premise. Only if that is
                ' Nothing are the lines searched in PoradieRiadku order.
                If prevadzkaDorucenia Is Nothing Then prevadzkaDorucenia = CType(Faktura, tDoklad)?.HS?.Prevadzka
                If prevadzkaDorucenia Is Nothing Then
                    For Each Polozka As tPolOPF In
                        From x As tPolOPF In CType(Faktura, tDokladOPF).Polozky
                        Order By x.PoradieRiadku
                        ' + vzdyk na zacatku jespe jednou vest zaznam prevadzka ktor sme pozadovali na polozkach !!!
                        If Not Polozka.SkladKarta?.Sklad?.HS Is Nothing Then
                            ' The first line whose stock card's warehouse HS has a premise decides
                            ' the delivery point, and the search stops there.
                            If Not Polozka.SkladKarta?.Sklad?.HS?.Prevadzka Is Nothing Then
                                prevadzkaDorucenia = Polozka.SkladKarta?.Sklad?.HS?.Prevadzka
                                Exit For
                                ' cyklus riadkoch faktury
                            End If
                        End If

                    Next

                End If

                ' A premise without a billing address is written with fixed placeholder texts. If
                ' no premise is found at all, the own organization is used as the delivery point.
                If Not prevadzkaDorucenia Is Nothing Then
                    If prevadzkaDorucenia.FakturacnaAdresa Is Nothing Then
                        sw.WriteLine("NAD+DP+" + If(prevadzkaDorucenia.EAN.IsEmpty, "EANnevyplneny", prevadzkaDorucenia.EAN) + "::9++" + If(prevadzkaDorucenia.Nazov.IsEmpty, "NazovNevyplneny", prevadzkaDorucenia.Nazov) + "+UlicaCisloNevyplnene+MestoNevyplnene++PscNevyplnene+StatNevyplneny'")
                    Else
                        sw.WriteLine("NAD+DP+" + If(prevadzkaDorucenia.EAN.IsEmpty, "EANnevyplneny", prevadzkaDorucenia.EAN) + "::9++" + prevadzkaDorucenia.Nazov + "+" + prevadzkaDorucenia.FakturacnaAdresa.UlicaPlusCislo + "+" + prevadzkaDorucenia.FakturacnaAdresa.Mesto + "++" + If(prevadzkaDorucenia.FakturacnaAdresa.PSC.IsEmpty, "", ChrTran(prevadzkaDorucenia.FakturacnaAdresa.PSC, " ", "")) + "+" + If(prevadzkaDorucenia.FakturacnaAdresa.Stat Is Nothing, "SK", prevadzkaDorucenia.FakturacnaAdresa.Stat.Skratka2) + "'")
                    End If
                Else
                    sw.WriteLine("NAD+DP+" + If(vlastnaOrganizacia.EAN.IsEmpty, "EANnevyplneny", vlastnaOrganizacia.EAN) + "::9++" + vlastnaOrganizacia.Nazov + "+" + vlastnaOrganizacia.FakturacnaAdresa.UlicaPlusCislo + "+" + vlastnaOrganizacia.FakturacnaAdresa.Mesto + "++" + If(vlastnaOrganizacia.FakturacnaAdresa.PSC.IsEmpty, "", ChrTran(vlastnaOrganizacia.FakturacnaAdresa.PSC, " ", "")) + "+" + If(vlastnaOrganizacia.FakturacnaAdresa.Stat Is Nothing, "SK", vlastnaOrganizacia.FakturacnaAdresa.Stat.Skratka2) + "'")
                End If
                ' Reset so the next document resolves its delivery point from its own data and not
                ' from this one.
                prevadzkaDorucenia = Nothing
                SW.WriteLine("NAD+IV+" + If(vlastnaOrganizacia.EAN.IsEmpty, "EANnevyplneny", vlastnaOrganizacia.EAN) + "::9++" + vlastnaOrganizacia.Nazov + "+" + vlastnaOrganizacia.FakturacnaAdresa.UlicaPlusCislo + "+" + vlastnaOrganizacia.FakturacnaAdresa.Mesto + "++" + If(vlastnaOrganizacia.FakturacnaAdresa.PSC.IsEmpty, "", ChrTran(vlastnaOrganizacia.FakturacnaAdresa.PSC, " ", "")) + "+" + If(vlastnaOrganizacia.FakturacnaAdresa.Stat Is Nothing, "SK", vlastnaOrganizacia.FakturacnaAdresa.Stat.Skratka2) + "'")

                sw.WriteLine("CUX+2:EUR:9'")
                Dim PoradieRiadkuEDI As Integer
                ' Running segment count for UNT. It starts at 10 and grows by 7 per written line,
                ' matching the seven segments each line writes. With 2 lines it ends at 10 + 14 +
                ' 3 = 27.
                PoradieRiadkuEDI = 10
                ' Starts at 1 and is incremented per written line, then decremented after the
                ' loop, so it ends equal to the number of LIN segments (3 lines: 1 → 4 → 3).
                Dim poradieRiadkov As Integer = 1
                Dim jednotkaPrepoctu = ":PCE'"
                For Each Fa As tPolOPF In
                    From x As tPolOPF In CType(Faktura, tDokladOPF).Polozky
                    Order By x.PoradieRiadku
                    ' Maps the line's unit code to the EDIFACT quantity unit: ks → PCE, kg → KGM,
                    ' m2 → MTK. A missing unit or any other code gives PCE.
                    If Fa.MJ Is Nothing Then
                        jednotkaPrepoctu = ":PCE'"
                    Else
                        Select Case Fa.MJ.Kod.ToLower
                            Case "ks"
                                jednotkaPrepoctu = ":PCE'"
                            Case "kg"
                                jednotkaPrepoctu = ":KGM'"
                            Case "m2"
                                jednotkaPrepoctu = ":MTK'"
                            Case Else
                                jednotkaPrepoctu = ":PCE'"
                        End Select
                    End If
                    ' Because of Option Compare Text this prefix test ignores case. Such marker
                    ' lines write no segments; they only store 8 characters from position 8 into
                    ' VARDELI and are left out of both counters.
                    If Fa.Nazov.Length > 6 AndAlso Fa.Nazov.Substring(0, 7) = "  ***DL" Then
                        VARDELI = Fa.Nazov.Substring(8, 8)
                    Else
                        ' The EdiObjKarta setting picks the item code in LIN: "1" the catalogue
                        ' number, "2" JKPOV, and anything else the EAN. The line number is the
                        ' document's PoradieRiadku, not a count of exported lines.
                        If nastOasis.EdiObjKarta = "1" Then

                            SW.WriteLine("LIN+" + Fa.PoradieRiadku.ToString + "++" + Fa.SkladKarta.Katalog.KatalogoveCislo + ":EN'")
                        ElseIf nastOasis.EdiObjKarta = "2" Then

                            SW.WriteLine("LIN+" + Fa.PoradieRiadku.ToString + "++" + Fa.SkladKarta.Katalog.JKPOV + ":EN'")
                        Else
                            SW.WriteLine("LIN+" + Fa.PoradieRiadku.ToString + "++" + Fa.SkladKarta.Katalog.EAN + ":EN'")
                        End If
                        SW.WriteLine("PIA+1+" + Fa.SkladKarta.Katalog.Cislo + ":BP'")
                        SW.WriteLine("IMD+F++PD:::" + Fa.SkladKarta.Katalog.Nazov + ":" + Fa.SkladKarta.Katalog.Nazov2 + "'")
                        SW.WriteLine("IMD+F++PD'")
                        ' The format "0" rounds quantity and prices to whole numbers. A received
                        ' quantity of 2.6 is written as 3.
                        SW.WriteLine("QTY+21:" + Fa.Prijem.ToString("0") + jednotkaPrepoctu)
                        ' The same net price is written both as AAA and as AAB.
                        SW.WriteLine("PRI+AAA:" + Fa.CenaBezDph.ToString("0") + "'")
                        SW.WriteLine("PRI+AAB:" + Fa.CenaBezDph.ToString("0") + "'")
                        poradieRiadkov += 1
                        PoradieRiadkuEDI += 7

                    End If
                Next
                poradieRiadkov -= 1
                SW.WriteLine("UNS+S'")
                SW.WriteLine("CNT+2:" + poradieRiadkov.ToString("0") + "'")
                ' Adds the three closing segments UNS, CNT and UNT to the running count before UNT
                ' is written.
                PoradieRiadkuEDI += 3

                SW.WriteLine("UNT+" & PoradieRiadkuEDI.ToString("0") & "+" & CType(Faktura, tDokladOPF).CisloOBJ & "'")
                SW.WriteLine("UNZ+1+" & CType(Faktura, tDokladOPF).CisloOBJ & "'")
                sw.Dispose()
                sw.Close()

                ' The commit runs with application logic switched off on the document and switched
                ' back on afterwards, once per exported file.
                Faktura.AplikacnaLogikaVypnuta = True
                Uow.CommitChanges()
                Faktura.AplikacnaLogikaVypnuta = False

            Next

            Cursor = Cursors.Default

            ' The count shown is that of the whole selection, and the skipped order numbers are
            ' listed separately. Answering yes opens the folder.
            If Info.Yn("Export do LIRA_*.txt ukončený.",
                $"Do priečinka {cestaexportu} boli vygenerované súbory ({oznacene.Count})",
                "Otvoriť priečinok?",
                $"(Neexportovane: {zoznamFA})") Then

                OtvorPriecinok(cestaexportu, ProcessWindowStyle.Normal)
            End If
            ' The grid is refreshed whether or not the folder is opened.
            RefreshGrid()

        End If
    End Sub

    ''' <summary>
    ''' Builds a UNB header from the own EAN, the document organization's EAN, the document date
    ''' with :758 and VS_OBJ as reference. The modifikacia argument is not read. The padding to 14
    ''' characters applies to the part after UNB+UNOC:2.
    ''' </summary>
    Private Function VratLIRA_UNB(ByVal Faktura As tDokladOVPFD, ByVal modifikacia As Integer) As String
        Dim globalNast As NastaveniaEcoSun = DirectCast(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia
        Dim vlastnaOrganizacia As tOrganizacia = DirectCast(globalNast.Global.VlastnaOrganizacia, tOrganizacia)
        Dim retazec As String = ""
        Dim hodnota As String = ""
        retazec = "UNB+UNOC:2"

        hodnota = vlastnaOrganizacia.EAN + ":14+" + CType(Faktura, tDokladFenrevelShop).Organizacia.EAN + ":14" + CType(Faktura, tDokladFenrevelShop).Datum.ToString("yyMMdd") + ":758+" + CType(Faktura, tDokladOPF).VS_OBJ + "+++++EANCOM+1"
        retazec += hodnota.PadRight(14, " "c)
        hodnota = "'"
        retazec += hodnota
        Return retazec
    End Function

    ''' <summary>
    ''' Builds one NAD segment for the party qualifier given in modifikacia. BY, DP and IV all use
    ''' the own organization's data, and SU uses the document organization with the document's
    ''' billing address.
    ''' </summary>
    Private Function VratLIRA_NAD(ByVal Faktura As tDokladOVPFD, ByVal modifikacia As String) As String
        Dim globalNast As NastaveniaEcoSun = DirectCast(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia
        Dim vlastnaOrganizacia As tOrganizacia = DirectCast(globalNast.Global.VlastnaOrganizacia, tOrganizacia)
        Dim retazec As String = ""
        Dim hodnota As String = ""
        retazec = "NAD+" + modifikacia + "+"
        ' This VS_OBJ value is kept only for a qualifier none of the cases matches.
        hodnota = CType(Faktura, tDokladOPF).VS_OBJ

        Select Case modifikacia

            Case "BY"
                ' Unlike the export loop, this builder writes the EAN without the placeholder,
                ' keeps spaces in the postal code and puts a single plus between city and postal
                ' code.
                hodnota = vlastnaOrganizacia.EAN + "::9++" + vlastnaOrganizacia.Nazov + "+" + vlastnaOrganizacia.FakturacnaAdresa.UlicaPlusCislo + "+" + vlastnaOrganizacia.FakturacnaAdresa.Mesto + "+" + vlastnaOrganizacia.FakturacnaAdresa.PSC + "+" + vlastnaOrganizacia.FakturacnaAdresa.Stat.Skratka2

            Case "SU"
                ' Only the SU branch reads the country through ?., so a missing country gives an
                ' empty last element here.
                hodnota = CType(Faktura, tDokladFenrevelShop).Organizacia.EAN + "::9++" + CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov + "+" + CType(Faktura, tDoklad).FakturacnaAdresa.UlicaPlusCislo + "+" + CType(Faktura, tDoklad).FakturacnaAdresa.Mesto + "+" + CType(Faktura, tDoklad).FakturacnaAdresa.PSC + "+" + CType(Faktura, tDoklad).FakturacnaAdresa.Stat?.Skratka2

            Case "DP"
                hodnota = vlastnaOrganizacia.EAN + "::9++" + vlastnaOrganizacia.Nazov + "+" + vlastnaOrganizacia.FakturacnaAdresa.UlicaPlusCislo + "+" + vlastnaOrganizacia.FakturacnaAdresa.Mesto + "+" + vlastnaOrganizacia.FakturacnaAdresa.PSC + "+" + vlastnaOrganizacia.FakturacnaAdresa.Stat.Skratka2

            Case "IV"
                hodnota = vlastnaOrganizacia.EAN + "::9++" + vlastnaOrganizacia.Nazov + "+" + vlastnaOrganizacia.FakturacnaAdresa.UlicaPlusCislo + "+" + vlastnaOrganizacia.FakturacnaAdresa.Mesto + "+" + vlastnaOrganizacia.FakturacnaAdresa.PSC + "+" + vlastnaOrganizacia.FakturacnaAdresa.Stat.Skratka2
        End Select

        retazec += hodnota + "'"
        Return retazec
    End Function

#End Region

#End Region


    Private Sub BarButtonItemImportCsvPelmevex_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImportCsvPelmevex.ItemClick
        ' Opens the Pelmevex CSV import with the argument "OV" as a modal dialog and disposes it
        ' when it closes.
        Dim dlg As ImportIneCsv_PelmevexOPF = New ImportIneCsv_PelmevexOPF(oAplikaciaWin, "OV", Nothing)
        dlg.ShowDialog()
        dlg.Dispose()
    End Sub

    Private Sub BarButtonItemNovaObjednavka_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNovaObjednavka.ItemClick
        ' Closes the hosting form with Yes as its dialog result.
        Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.ParentForm.Close()

    End Sub

    ''' <summary>
    ''' Handles the click of BarButtonItemExportdoXMLTypuOPENTRANS. It exports the selected
    ''' documents to XML EDI in the folder stored in ZatazenkaCesta.
    ''' </summary>
    Private Sub BarButtonItemExportdoXMLEDI_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExportdoXMLTypuOPENTRANS.ItemClick
        Dim oznacene As XPCollectionSun = DajOznacene("Export objednávok do XML EDI", "Exportovať", Nothing, False, False, False, False, eTypVyberu.Ziadny)
        Dim globalNast As NastaveniaEcoSun = DirectCast(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia
        Dim vlastnaOrganizacia As tOrganizacia = DirectCast(globalNast.Global.VlastnaOrganizacia, tOrganizacia)
        If oznacene Is Nothing Then Return
        Dim nastOasis As tNastaveniaOasisGlobal = DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
        ' An empty stored folder is filled in once from a folder dialog starting in My Documents.
        ' Cancelling stores My Documents itself, so the export always gets a path.
        If String.IsNullOrEmpty(nastOasis.ZatazenkaCesta) Then
            Dim PredvolenaCesta As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments.AddBs()
            Dim dlg As FolderBrowserDialog = New FolderBrowserDialog() With {.SelectedPath = PredvolenaCesta}
            If dlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then nastOasis.ZatazenkaCesta = dlg.SelectedPath Else nastOasis.ZatazenkaCesta = PredvolenaCesta
        End If
        Cursor = Cursors.WaitCursor
        Try
            ' The selection is cast to tDokladOVPFD before the extension method is called with the
            ' own organization. The Finally block restores the cursor after the export.
            oznacene.Cast(Of tDokladOVPFD)().ExportToEDIXML(nastOasis.ZatazenkaCesta, vlastnaOrganizacia)
        Finally
            Cursor = Cursors.Default
            Info.Oznam("Export bol úspešne dokončený")
        End Try
    End Sub

    Private Sub BarButtonItemFA_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemFA.ItemClick
        ' Creates an external invoice, passing this panel as the argument.
        VytvoritFakturuExternu(Me)
    End Sub

    Private Sub BarButtonItemObrarelObneDor_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemObrarelObneDor.ItemClick
        ' Runs ObrarelGenerovanieTestObneDor on a toolbar click.
        ObrarelGenerovanieTestObneDor()
    End Sub

End Class
End Namespace
