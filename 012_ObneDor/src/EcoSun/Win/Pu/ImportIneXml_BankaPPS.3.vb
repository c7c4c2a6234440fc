' Splits the amount of one bank statement item (the lObjektImportu field) into separate
' tBankovyDokladPol items, one payment item and one fee item for each data record of a PPS XML
' file. ImportXML walks the XML, keeps a running total against lObjektImportu.Ciastka, and calls
' VytvorBankovyDokladPol for each item that is not already stored. When the split ends it lowers
' Ciastka by the amount handed out, and logs every step to the writerTXT field.
' VytvorHlavickuXmlDennik finds or creates a journal document header from a node's Cis_Dok and
' Datum. ImportXML needs lObjektImportu and an open writerTXT; it sets the luow field, which both
' helper methods then use.
Imports DevExpress.Xpo
Imports System.Xml
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pa
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Data.Sk
Imports ObneDor.EcoSun.Win.Sk
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Ma

Namespace EcoSun.Win.Pu
Partial Public Class ImportIneXml_BankaPPS
    Inherits bXtraForm

#Region "Rozdelenie importov"

    ''' <summary>
    ''' Returns False with a message in pTextNavrat only when the file is missing from pAdresar;
    ''' every other completed run returns True with a summary in pTextNavrat. Exceptions from XML
    ''' loading, decimal conversion or the database are not caught here and propagate to the caller.
    ''' </summary>
    Private Function ImportXML(ByVal pSubor As System.IO.FileInfo, ByVal pAdresar As System.IO.DirectoryInfo, ByVal pZaloha As System.IO.DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim lCiastka, lSadzbaSpracovanie As Decimal
        Dim lModif As Boolean = True
        Dim lText As String = "abcd"
        pTextNavrat = String.Empty

        ' Only the file name of pSubor is used, so the same name is looked up in both the import
        ' folder and the backup folder.
        Dim lZalohaSubor As IO.FileInfo = New IO.FileInfo(System.IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim lImportSubor As System.IO.FileInfo = New System.IO.FileInfo(System.IO.Path.Combine(pAdresar.FullName, pSubor.Name))

        If lImportSubor.Exists = False Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lImportSubor.FullName)
            Return False
        End If

        Dim fajl As System.IO.FileInfo
        fajl = New System.IO.FileInfo(lImportSubor.FullName)

        ' The helper is given the import path and a backup path with the "Sprac_" prefix;
        ' ImportXML itself makes no further use of lXml.
        lXml = New XMLHelper(lImportSubor.FullName, IO.Path.Combine(pZaloha.FullName, "Sprac_" + fajl.Name))

        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim m As Integer = 3
        Dim lPocetObskocenych As Integer = 0

        Dim o As Integer = 0
        Dim p As Integer = 3

        xmlDoc = New XmlDocument()
        xmlDoc.Load(lImportSubor.FullName)
        ' Every item created and every commit below go through this unit of work, so the new items
        ' and the changes to lObjektImportu are saved in the same session.
        luow = DirectCast(lObjektImportu, XpoEcoSun).Uow

        Dim lDatovaVeta As String = "aa"
        Dim lTextSadzba As String = "aa"
        Dim lDatumPodania As String = ""
        Dim lDatum As String = ""
        Dim lUcetZ As String = ""
        Dim lUcetB As String = ""
        Dim lVS As String = ""
        Dim lKS As String = ""
        Dim lSS As String = ""
        Dim lSumaPlatbaPred As Decimal = 0
        Dim lSumaPlatba As Decimal = 0
        Dim lSumaPlatbaPopl As Decimal = 0

        writerTXT.WriteLine()
        writerTXT.Write("*** Ciastka : " & lObjektImportu.Ciastka.ToString("0.00"))
        writerTXT.WriteLine()

        Dim listFyzickySubor As XmlNodeList = xmlDoc.SelectNodes("fyzicky_subor")

        If listFyzickySubor.Count > 0 Then
            Dim listFyzickySubor0 As XmlNode = listFyzickySubor.Item(0)

            Dim listUvodnaVetaFyzSuboru As XmlNodeList = listFyzickySubor0.SelectNodes("uvodna_veta_fyzickeho_suboru")

            If listUvodnaVetaFyzSuboru.Count > 0 Then
                Dim listUvodnaVetaFyzSuboru0 As XmlNode = listUvodnaVetaFyzSuboru.Item(0)
                Dim polozky_uv As XmlAttributeCollection = listUvodnaVetaFyzSuboru0.Attributes

                ' The datum_splatnosti attribute is read here, but the assignment after this block
                ' always replaces lDatum with the import object's own date.
                For i = 0 To polozky_uv.Count - 1
                    Dim nazovAtributu As String = polozky_uv.Item(i).Name

                    Select Case nazovAtributu
                        Case "datum_splatnosti"
                            lDatum = polozky_uv.Item(i).Value
                    End Select
                Next
            End If
            ' lDatum is later passed through CDate in VytvorBankovyDokladPol, so this ToString
            ' output and that parse both depend on the current culture.
            lDatum = lObjektImportu.Datum.ToString()


            ' At each level of the hierarchy only the first matching node is used; any further
            ' logicke_subory, logicky_subor or datove_vety siblings are ignored.
            Dim listLogickeSubory As XmlNodeList = listFyzickySubor0.SelectNodes("logicke_subory")

            If listLogickeSubory.Count > 0 Then
                Dim listLogickeSubory0 As XmlNode = listLogickeSubory.Item(0)

                Dim listLogickySubor As XmlNodeList = listLogickeSubory0.SelectNodes("logicky_subor")

                If listLogickySubor.Count > 0 Then
                    Dim listLogickySubor0 As XmlNode = listLogickySubor.Item(0)

                    Dim listDatoveVety As XmlNodeList = listLogickySubor0.SelectNodes("datove_vety")

                    If listDatoveVety.Count > 0 Then
                        Dim listDatoveVety0 As XmlNode = listDatoveVety.Item(0)

                        Dim listDatovaVeta As XmlNodeList = listDatoveVety0.SelectNodes("datova_veta")

                        If listDatovaVeta.Count > 0 Then
                            m = listDatovaVeta.Count
                            ' The progress display starts with the record count and -1; the call
                            ' after the loop sends -3.
                            AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, m.ToString(), -1, True, False)

                            For j = 0 To listDatovaVeta.Count - 1
                                Dim listDatovaVeta0 As XmlNode = listDatovaVeta.Item(j)
                                lDatovaVeta = listDatovaVeta0.OuterXml
                                ' The 18 characters from the last "suma_platba" in the record's
                                ' XML serve only as progress text and play no part in the amounts.
                                Dim poz As Integer = lDatovaVeta.LastIndexOf("suma_platba")
                                Dim strsuma_platba As String
                                strsuma_platba = lDatovaVeta.Substring(poz, 18)
                                Dim polozky As XmlAttributeCollection = listDatovaVeta0.Attributes

                                ' The first record acts as a guard: if its first attribute,
                                ' whatever its name, is larger than the whole amount to split,
                                ' nothing is created and the loop ends with the running total
                                ' still 0, so the final deduction is skipped.
                                If j = 0 Then
                                    lText = polozky.Item(0).Value
                                    ' The text goes through Retazce.ChrTran with "." and ","
                                    ' before Convert.ToDecimal, which parses using the current
                                    ' culture.
                                    lCiastka = Convert.ToDecimal(Retazce.ChrTran(lText, ".", ","))
                                    If lObjektImportu.Ciastka < lCiastka Then
                                        pTextNavrat = "Položka " & lObjektImportu.Ciastka.ToString & " je nižšia, než prvá platba " & lText & ". Koniec."
                                        writerTXT.Write(pTextNavrat)
                                        writerTXT.WriteLine()
                                        Exit For
                                    Else
                                    End If
                                Else
                                    AplikaciaWin.AktualizujProgress(String.Format("Banka PPS {0}/{1}: {2}", j, m, strsuma_platba), String.Empty, String.Empty, j, False, False)
                                End If

                                ' These locals are not reset between records, so a record that
                                ' lacks an attribute keeps the value from the previous record.
                                p = polozky.Count
                                For o = 0 To p - 1
                                    Select Case polozky.Item(o).Name
                                        Case "suma_platba"
                                            lText = polozky.Item(o).Value
                                            lCiastka = Convert.ToDecimal(Retazce.ChrTran(lText, ".", ","))
                                        Case "suma_sadzby_za_spracovanie"
                                            lTextSadzba = polozky.Item(o).Value
                                            lSadzbaSpracovanie = Convert.ToDecimal(Retazce.ChrTran(lTextSadzba, ".", ","))
                                            ' The fee is stored negated, so a positive fee in the
                                            ' XML lowers the running total and becomes a negative
                                            ' item.
                                            lSadzbaSpracovanie = lSadzbaSpracovanie * (-1)
                                        Case "ucet_banka"
                                            lUcetB = polozky.Item(o).Value
                                        Case "ucet_zaklad"
                                            lUcetZ = polozky.Item(o).Value
                                        Case "datum_podania"
                                            lDatumPodania = polozky.Item(o).Value
                                        Case "konstantny_symbol"
                                            lKS = polozky.Item(o).Value
                                        Case "variabilny_symbol"
                                            lVS = polozky.Item(o).Value
                                        Case "specificky_symbol"
                                            lSS = polozky.Item(o).Value
                                    End Select
                                Next
                                ' lSumaPlatbaPred is the running total checked against the amount
                                ' to split and is adjusted for skipped duplicates; lSumaPlatba
                                ' only adds up payments for the final log.
                                lSumaPlatbaPred = lSumaPlatbaPred + lCiastka
                                lSumaPlatba = lSumaPlatba + lCiastka

                                ' Example: Ciastka 100, first record payment 30 and fee 0.5 give a
                                ' running total of 29.5; a second payment of 80 makes it 109.5, so
                                ' Poznamka becomes "100-29.5 zostatok PPS1" and Ciastka drops to
                                ' 100 - 109.5 + 80 = 70.5.
                                If lSumaPlatbaPred > lObjektImportu.Ciastka Then
                                    pTextNavrat = "Koniec delenia. Súčet " & lSumaPlatbaPred.ToString & " prevyšuje čiastku " & lObjektImportu.Ciastka.ToString & ". Obskočené :" & lPocetObskocenych.ToString & ". Nerozdelené :" & (listDatovaVeta.Count - j).ToString
                                    lObjektImportu.Poznamka = lObjektImportu.Ciastka.ToString & "-" & (lSumaPlatbaPred - lCiastka).ToString & " zostatok PPS1"
                                    lObjektImportu.Ciastka = lObjektImportu.Ciastka - lSumaPlatbaPred + lCiastka
                                    luow.CommitChanges()
                                    writerTXT.Write(pTextNavrat)
                                    writerTXT.WriteLine()
                                    ' Resetting the total to 0 stops the deduction after the loop
                                    ' from subtracting a second time.
                                    lSumaPlatbaPred = 0
                                    Exit For
                                Else
                                    ' A record counts as already imported when an item under the
                                    ' same bank document has the same amount and the same SS, VS
                                    ' and KS. Running the same file again therefore skips those
                                    ' records instead of creating them twice.
                                    Dim lMoznaDuplikat1 As tBankovyDokladPol = luow.FindObject(Of tBankovyDokladPol)(
                                        DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tBankovyDokladPol.BankovyDoklad)} = ? And {NameOf(tBankovyDokladPol.Ciastka)}= ? And {NameOf(tBankovyDokladPol.SS)} = ? And {NameOf(tBankovyDokladPol.VS)}= ? And {NameOf(tBankovyDokladPol.KS)}= ?",
                                                                                lObjektImportu.BankovyDoklad, lCiastka, lSS, lVS, lKS))

                                    If lMoznaDuplikat1 Is Nothing Then

                                        Dim lTPol1 As tBankovyDokladPol = VytvorBankovyDokladPol(lObjektImportu, lCiastka, lUcetB, lUcetZ, lDatum, lVS, lSS, lKS, lImportSubor.FullName)

                                        ' Each new item is committed on its own, so items written
                                        ' before a later failure stay saved.
                                        luow.CommitChanges()
                                        writerTXT.Write("Polozka zapísaná - VS:" & lTPol1.VS & " ciastka:" & lTPol1.Ciastka.ToString("0.00") & " Celkom: Doteraz:" & lSumaPlatbaPred.ToString("0.0000"))
                                        writerTXT.WriteLine()
                                    Else
                                        lPocetObskocenych = lPocetObskocenych + 1
                                        ' A skipped item is taken back out of the running total,
                                        ' so only newly created items count against the amount to
                                        ' split.
                                        lSumaPlatbaPred = lSumaPlatbaPred - lCiastka
                                        Info.Zakaz("Už existuje: VS=" & lVS & ", konštantný symbol=" & lKS & " čiastka=" & lText & ". Obskakujem.")
                                        writerTXT.Write("Už existuje: VS=" & lVS & ", konštantný symbol=" & lKS & " čiastka=" & lText & ". Obskakujem.")
                                        writerTXT.WriteLine()
                                    End If
                                End If


                                ' The fee is handled after the payment and follows the same
                                ' overflow, duplicate and commit steps, with the fee as the item
                                ' amount.
                                lSumaPlatbaPred = lSumaPlatbaPred + lSadzbaSpracovanie
                                lSumaPlatbaPopl = lSumaPlatbaPopl + lSadzbaSpracovanie

                                If lSumaPlatbaPred > lObjektImportu.Ciastka Then
                                    pTextNavrat = "Koniec delenia. Súčet " & lSumaPlatbaPred.ToString & " prevyšuje čiastku " & lObjektImportu.Ciastka.ToString & ". Obskočené :" & lPocetObskocenych.ToString & ". Nerozdelené :" & (listDatovaVeta.Count - j).ToString
                                    ' Here Ciastka is lowered by the total before this fee, in the
                                    ' same way that the payment branch above excludes the current
                                    ' payment.
                                    lObjektImportu.Poznamka = lObjektImportu.Ciastka.ToString & "-" & (lSumaPlatbaPred - lSadzbaSpracovanie).ToString & " zostatok PPS3"
                                    lObjektImportu.Ciastka = lObjektImportu.Ciastka - lSumaPlatbaPred + lSadzbaSpracovanie
                                    luow.CommitChanges()
                                    writerTXT.Write(pTextNavrat)
                                    writerTXT.WriteLine()
                                    lSumaPlatbaPred = 0
                                    Exit For
                                Else
                                    Dim lMoznaDuplikat3 As tBankovyDokladPol = luow.FindObject(Of tBankovyDokladPol)(
                                        DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tBankovyDokladPol.BankovyDoklad)} = ? And {NameOf(tBankovyDokladPol.Ciastka)}= ? And {NameOf(tBankovyDokladPol.SS)} = ? And {NameOf(tBankovyDokladPol.VS)}= ? And {NameOf(tBankovyDokladPol.KS)}= ?",
                                                                                lObjektImportu.BankovyDoklad, lSadzbaSpracovanie, lSS, lVS, lKS))

                                    If lMoznaDuplikat3 Is Nothing Then

                                        Dim lTPol3 As tBankovyDokladPol = VytvorBankovyDokladPol(lObjektImportu, lSadzbaSpracovanie, lUcetB, lUcetZ, lDatum, lVS, lSS, lKS, lImportSubor.FullName)

                                        luow.CommitChanges()
                                        writerTXT.Write("Polozka zapísaná - VS:" & lTPol3.VS & " ciastka:" & lTPol3.Ciastka.ToString("0.00") & " Celkom: Doteraz:" & lSumaPlatbaPred.ToString("0.0000"))
                                        writerTXT.WriteLine()
                                    Else
                                        lPocetObskocenych = lPocetObskocenych + 1
                                        lSumaPlatbaPred = lSumaPlatbaPred - lSadzbaSpracovanie
                                        Info.Zakaz("Už existuje: VS=" & lVS & ", konštantný symbol=" & lKS & " čiastka=" & lTextSadzba & ". Obskakujem.")
                                        writerTXT.Write("Už existuje: VS=" & lVS & ", konštantný symbol=" & lKS & " čiastka=" & lTextSadzba & ". Obskakujem.")
                                        writerTXT.WriteLine()
                                    End If
                                End If

                            Next
                            ' This block runs only when the loop finished without overflow and
                            ' without the first-record guard. The whole running total is then
                            ' deducted; for example 29.5 taken from 100 leaves Ciastka 70.5.
                            If lSumaPlatbaPred > 0 And lSumaPlatbaPred <= lObjektImportu.Ciastka Then
                                pTextNavrat = "Poukážky v hodnote " & lSumaPlatbaPred.ToString("0.00") & " odpočítame od čiastky " & lObjektImportu.Ciastka.ToString("0.00") & ". Obskočené :" & lPocetObskocenych.ToString & "."
                                Dim lpom = lObjektImportu.Ciastka.ToString & "-" & lSumaPlatbaPred.ToString & " zostatok PPS2"
                                lObjektImportu.Poznamka = lpom
                                lObjektImportu.Ciastka = lObjektImportu.Ciastka - lSumaPlatbaPred
                                writerTXT.Write(pTextNavrat)
                                writerTXT.WriteLine()
                                luow.CommitChanges()
                            Else

                            End If
                            AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
                        End If
                    End If

                End If
            End If
        End If

        ' Payments and fees are logged as gross sums, so skipped duplicates are included in them;
        ' the remaining amount is the import object's value after any deduction.
        writerTXT.Write("Platby  :" & lSumaPlatba.ToString("0.00"))
        writerTXT.WriteLine()
        writerTXT.Write("Poplatky:" & lSumaPlatbaPopl.ToString("0.00"))
        writerTXT.WriteLine()
        writerTXT.Write("Zostatok:" & lObjektImportu.Ciastka.ToString("0.00"))
        writerTXT.WriteLine()

        ' Both the backup-path copy and the import file are deleted once the run completes, so a
        ' processed file is not picked up again from the import folder.
        Subory.SuborVymaz(lZalohaSubor.FullName)
        Subory.SuborVymaz(lImportSubor.FullName)
        Return lModif

    End Function

    ''' <summary>
    ''' Builds a new item in luow without committing it; the caller commits. CiastkaPredRozdel
    ''' records the import object's Ciastka at the time of creation, which is still the amount
    ''' before any deduction because the deduction happens later. The base account goes to
    ''' IBANPartnera and the bank account to SwiftPartnera.
    ''' </summary>
    Private Function VytvorBankovyDokladPol(lObjektImportu As tBankovyDokladPol, suma_platba As Decimal, ucet_banka As String, ucet_zaklad As String, datum_podania As String, variabilny_symbol As String, specificky_symbol As String,
                                            konstantny_Symbol As String, SuborImportt As String) As tBankovyDokladPol

        Dim lRetVal As tBankovyDokladPol = Nothing
        lRetVal = New tBankovyDokladPol(luow)

        lRetVal.BankovyDoklad = lObjektImportu.BankovyDoklad
        lRetVal.Polozka = lObjektImportu.Polozka
        lRetVal.CiastkaPredRozdel = lObjektImportu.Ciastka
        lRetVal.Ciastka = suma_platba
        lRetVal.VS = variabilny_symbol
        lRetVal.SS = specificky_symbol
        lRetVal.KS = konstantny_Symbol
        ' CDate uses the current culture, so datum_podania must be a date string readable in that
        ' culture.
        lRetVal.Datum = CDate(datum_podania)
        lRetVal.IBANPartnera = ucet_zaklad
        lRetVal.SwiftPartnera = ucet_banka
        lRetVal.Poznamka = SuborImportt

        Return lRetVal
    End Function

    ''' <summary>
    ''' Cis_Dok must have at least 8 characters: the first two are the document kind and the next
    ''' six the number, so "AB123456" gives kind "AB" and number 123456. The lookup and creation use
    ''' the luow field. An existing header is returned unchanged; a new one is left uncommitted in
    ''' luow.
    ''' </summary>
    Private Function VytvorHlavickuXmlDennik(ByVal louw As UnitOfWorkEcoSun, ByVal listDataPackDoklad0 As Xml.XmlNode) As tDennikDoklad

        Dim cislo_dok As String = listDataPackDoklad0.Item("Cis_Dok").InnerText
        Dim cislo_dok2 As String = cislo_dok.Substring(2, 6)
        Dim dd As tDruhUctDokladu

        Dim lRetVal As tDennikDoklad = luow.FindObject(Of tDennikDoklad)(
            DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDennikDoklad.CisloDokladu)}= ? And ({NameOf(tDennikDoklad.DruhDokladu)}.{NameOf(tDruhUctDokladu.Druh)} = ?) ",
                                                            CLng(cislo_dok2), listDataPackDoklad0.Item("Cis_Dok").InnerText.Substring(0, 2)))

        If (lRetVal Is Nothing) Then

            lRetVal = New tDennikDoklad(luow)
            lRetVal.Oid = Guid.NewGuid()
            ' CLng fails on a non-numeric number part, and Date.ParseExact below fails on a Datum
            ' other than dd.MM.yyyy; neither failure is caught here.
            lRetVal.CisloDokladu = CLng(cislo_dok2)
            ' Berieme podla druhu dokladu
            dd = luow.FindObject(Of tDruhUctDokladu)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDruhUctDokladu.Druh)} = ?", listDataPackDoklad0.Item("Cis_Dok").InnerText.Substring(0, 2)))
            If dd Is Nothing Then
                ' A missing document kind is created and committed in its own unit of work, with
                ' its code also used as its name, so it exists in the database before the header
                ' uses it.
                Using luowx As New UnitOfWorkEcoSun(luow.AplikaciaData)
                    dd = New tDruhUctDokladu(luowx)
                    dd.Druh = listDataPackDoklad0.Item("Cis_Dok").InnerText.Substring(0, 2)
                    dd.Nazov = listDataPackDoklad0.Item("Cis_Dok").InnerText.Substring(0, 2)
                    luowx.CommitChanges()
                End Using
            End If
            ' The kind is fetched again through luow because the object created above belongs to
            ' the other unit of work, and XPO does not allow an object from one session to be
            ' assigned to an object in another.
            dd = luow.FindObject(Of tDruhUctDokladu)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDruhUctDokladu.Druh)} = ?", listDataPackDoklad0.Item("Cis_Dok").InnerText.Substring(0, 2)))
            lRetVal.DruhDokladu = dd
            lRetVal.Datum = Date.ParseExact(listDataPackDoklad0.Item("Datum").InnerText, "dd.MM.yyyy", Nothing)
        Else
        End If

        Return lRetVal
    End Function

#End Region

End Class
End Namespace
