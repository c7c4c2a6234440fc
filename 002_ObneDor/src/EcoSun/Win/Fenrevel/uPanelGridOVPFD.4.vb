' Builds fixed-width EDI text records for issued orders and handles the order grid's toolbar
' actions. VratTXT_HDR and VratTXT_LIN write one header record and one item record from a
' tDokladOVPFD and its tPolOPF items. vratTXT_HDR12 and VratTXT_LIN12 produce label rows with the
' same column widths, so the labels line up above the data. The toolbar handlers take the rows
' marked in the grid through DajOznacene and stop when it returns Nothing. They then pass the rows
' to a PrepojenieOBRAREL connection, the XML export or the receipt generation;
' VytvoritPrijemExterny2 is shared and works on whatever uPanelGrid it is given, inside its own
' unit of work.
Imports DevExpress.Xpo
Imports System.Text
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports Elcomm
Imports ObneDor.EcoSun.Data.TaxisDrvAPI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data.Filtering
Imports System.Xml
Imports ObneDor.Nmvs
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils.Extensions

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridOVPFD
    Inherits uPanelGrid

    ''' <summary>
    ''' Concatenates the tag HDR with fields in a fixed order, each passed through
    ''' EdiNastavDlzkuRight with its column width. When every field comes out at its width the
    ''' record is 3+15+8+5×17+8+4+70+13×35+6+15+15+140 = 824 characters. Own-organisation data comes
    ''' from the application settings and partner data from the document's Organizacia.
    ''' </summary>
    Private Function VratTXT_HDR(objV As tDokladOVPFD, modifikacia As eEdiStruktura) As String
        Dim oNastavenia = CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia
        Dim vlastnaOrganizacia = oNastavenia.Global.VlastnaOrganizacia
        Dim icDph = vlastnaOrganizacia.ICDPH
        Dim icDphDlzka = vlastnaOrganizacia.ICDPH.Length
        Dim icDphReduk = vlastnaOrganizacia.ICDPH.Substring(2, icDphDlzka - 2)

        Dim Result As String = ""
        Dim ask As String = ""

        Result = "HDR"
        ' PadRight only pads and never cuts, so an order number longer than 15 characters widens
        ' the record and shifts every later column.
        Result = Result & CStr(CType(objV, tDokladOPF).CisloOBJ).PadRight(15, " "c)

        ' An empty date becomes an empty string, so the 8-character date column is left blank
        ' instead of holding a formatted default date.
        ask = If(CType(objV, tDokladFenrevelShop).Datum.IsNotEmpty(), CType(objV, tDokladFenrevelShop).Datum.ToString("yyyyMMdd"), "")
        Result = Result & EdiNastavDlzkuRight(ask, 8)

        ' The own organisation's EAN fills three consecutive 17-character columns, and the
        ' partner's EAN fills the next two.
        ask = If(vlastnaOrganizacia.EAN.IsNotEmpty(), vlastnaOrganizacia.EAN, "")
        Result = Result & EdiNastavDlzkuRight(ask, 17)

        ask = If(vlastnaOrganizacia.EAN.IsNotEmpty(), vlastnaOrganizacia.EAN, "")
        Result = Result & EdiNastavDlzkuRight(ask, 17)

        ask = If(vlastnaOrganizacia.EAN.IsNotEmpty(), vlastnaOrganizacia.EAN, "")
        Result = Result & EdiNastavDlzkuRight(ask, 17)

        ask = If(CType(objV, tDokladFenrevelShop).Organizacia.EAN.IsNotEmpty(), CType(objV, tDokladFenrevelShop).Organizacia.EAN, "")
        Result = Result & EdiNastavDlzkuRight(ask, 17)

        ask = If(CType(objV, tDokladFenrevelShop).Organizacia.EAN.IsNotEmpty(), CType(objV, tDokladFenrevelShop).Organizacia.EAN, "")
        Result = Result & EdiNastavDlzkuRight(ask, 17)

        ask = If(CType(objV, tDokladOPF).DatumExpedicie.IsNotEmpty(), CType(objV, tDokladOPF).DatumExpedicie.ToString("yyyyMMdd"), "")
        Result = Result & EdiNastavDlzkuRight(ask, 8)

        ' The constant 0000 fills the 4-character column that follows the expedition date.
        ask = "0000"
        Result = Result & EdiNastavDlzkuRight(ask, 4)

        ' This 70-character column is always written empty.
        ask = ""
        Result = Result & EdiNastavDlzkuRight(ask, 70)

        ' The 35-character name columns alternate between a value and an empty column: the own
        ' name twice, then the partner name three times, each followed by a blank.
        ask = If(vlastnaOrganizacia.Nazov.IsNotEmpty(), vlastnaOrganizacia.Nazov, "")
        Result = Result & EdiNastavDlzkuRight(ask, 35)

        ask = ""
        Result = Result & EdiNastavDlzkuRight(ask, 35)

        ask = If(vlastnaOrganizacia.Nazov.IsNotEmpty(), vlastnaOrganizacia.Nazov, "")
        Result = Result & EdiNastavDlzkuRight(ask, 35)

        ask = ""
        Result = Result & EdiNastavDlzkuRight(ask, 35)

        ask = If(CType(objV, tDokladFenrevelShop).Organizacia.Nazov.IsNotEmpty(), CType(objV, tDokladFenrevelShop).Organizacia.Nazov, "")
        Result = Result & EdiNastavDlzkuRight(ask, 35)

        ask = ""
        Result = Result & EdiNastavDlzkuRight(ask, 35)

        ask = If(CType(objV, tDokladFenrevelShop).Organizacia.Nazov.IsNotEmpty(), CType(objV, tDokladFenrevelShop).Organizacia.Nazov, "")
        Result = Result & EdiNastavDlzkuRight(ask, 35)

        ask = ""
        Result = Result & EdiNastavDlzkuRight(ask, 35)

        ask = If(CType(objV, tDokladFenrevelShop).Organizacia.Nazov.IsNotEmpty(), CType(objV, tDokladFenrevelShop).Organizacia.Nazov, "")
        Result = Result & EdiNastavDlzkuRight(ask, 35)

        ask = ""
        Result = Result & EdiNastavDlzkuRight(ask, 35)

        ' Address parts are read only when FakturacnaAdresa exists; otherwise blanks of the same
        ' width keep the later columns in place.
        ask = If(vlastnaOrganizacia.FakturacnaAdresa IsNot Nothing, vlastnaOrganizacia.FakturacnaAdresa.UlicaPlusCislo, "")
        Result = Result & EdiNastavDlzkuRight(ask, 35)

        ask = ""
        Result = Result & EdiNastavDlzkuRight(ask, 35)

        ask = If(vlastnaOrganizacia.FakturacnaAdresa IsNot Nothing, vlastnaOrganizacia.FakturacnaAdresa.Mesto, "")
        Result = Result & EdiNastavDlzkuRight(ask, 35)

        ask = If(vlastnaOrganizacia.FakturacnaAdresa IsNot Nothing, vlastnaOrganizacia.FakturacnaAdresa.PSC, "")
        Result = Result & EdiNastavDlzkuRight(ask, 6)

        ask = If(vlastnaOrganizacia.ICO.IsNotEmpty(), vlastnaOrganizacia.ICO, "")
        Result = Result & EdiNastavDlzkuRight(ask, 15)

        ask = If(vlastnaOrganizacia.DIC.IsNotEmpty(), vlastnaOrganizacia.DIC, "")
        Result = Result & EdiNastavDlzkuRight(ask, 15)

        ' The 140-character register column closes the header record.
        ask = If(vlastnaOrganizacia.ObchodnyRegister.IsNotEmpty(), vlastnaOrganizacia.ObchodnyRegister, "")
        Result = Result & EdiNastavDlzkuRight(ask, 140)

        Return Result
    End Function


    ''' <summary>
    ''' Emits a label row whose PadRight widths match VratTXT_HDR field for field. Every label is no
    ''' longer than its width, so this row is also 824 characters and each label sits over its
    ''' column.
    ''' </summary>
    Private Function vratTXT_HDR12() As String
        Dim Result As String = ""
        Dim ask As String = ""

        Result = "HDR"
        ask = "HDR2_cisloOBJ"
        Result = Result & ask.PadRight(15, " "c)

        ask = "HD3vyst"
        Result = Result & ask.PadRight(8, " "c)

        ask = "HD4EANobjednavat"
        Result = Result & ask.PadRight(17, " "c)

        ask = "HD5EANdodania"
        Result = Result & ask.PadRight(17, " "c)

        ask = "HD6EANfaktur"
        Result = Result & ask.PadRight(17, " "c)

        ask = "HD7EANdodavat"
        Result = Result & ask.PadRight(17, " "c)

        ask = "HD8EANskladu"
        Result = Result & ask.PadRight(17, " "c)

        ask = "HDR9dod"
        Result = Result & ask.PadRight(8, " "c)

        ask = "HDR_"
        Result = Result & ask.PadRight(4, " "c)

        ask = "HDR11volnyText"
        Result = Result & ask.PadRight(70, " "c)

        ask = "HDR12kupujuci1"
        Result = Result & ask.PadRight(35, " "c)

        ask = "HDR13kupujuci2"
        Result = Result & ask.PadRight(35, " "c)

        ask = "HDR14dodanie1"
        Result = Result & ask.PadRight(35, " "c)

        ask = "HDR15dodanie2"
        Result = Result & ask.PadRight(35, " "c)

        ask = "HDR16fakturacia1"
        Result = Result & ask.PadRight(35, " "c)

        ask = "HDR17fakturacia2"
        Result = Result & ask.PadRight(35, " "c)

        ask = "HDR18dodavatel1"
        Result = Result & ask.PadRight(35, " "c)

        ask = "HDR19dodavatel2"
        Result = Result & ask.PadRight(35, " "c)

        ask = "HDR20distrib1"
        Result = Result & ask.PadRight(35, " "c)

        ask = "HDR21distrib2"
        Result = Result & ask.PadRight(35, " "c)

        ask = "HDR22kupujuciUlica1"
        Result = Result & ask.PadRight(35, " "c)

        ask = "HDR23kupujucuUlica2"
        Result = Result & ask.PadRight(35, " "c)

        ask = "HDR24kupujuciMesto"
        Result = Result & ask.PadRight(35, " "c)

        ask = "HDR25_"
        Result = Result & ask.PadRight(6, " "c)

        ask = "HDR26kupujICO"
        Result = Result & ask.PadRight(15, " "c)

        ask = "HDR27kupujDIC"
        Result = Result & ask.PadRight(15, " "c)

        ask = "HDR2zapisVobchodReg"
        Result = Result & ask.PadRight(140, " "c)

        Return Result
    End Function

    ''' <summary>
    ''' Emits a label row for item records whose widths match VratTXT_LIN. All labels fit, giving
    ''' 3+6+25+25+12+3+8+4+45+25+12 = 168 characters.
    ''' </summary>
    Private Function VratTXT_LIN12() As String
        Dim Result As String = ""
        Dim ask As String = ""

        Result = "LIN"
        ask = "LIN2__"
        Result = Result & ask.PadRight(6, " "c)

        ask = "LIN3ean"
        Result = Result & ask.PadRight(25, " "c)

        ask = "LIN4cisloKarty"
        Result = Result & ask.PadRight(25, " "c)

        ask = "LIN5kusy____"
        Result = Result & ask.PadRight(12, " "c)

        ask = "L6_"
        Result = Result & ask.PadRight(3, " "c)

        ask = "LIN7da_"
        Result = Result & ask.PadRight(8, " "c)

        ask = "L8c"
        Result = Result & ask.PadRight(4, " "c)

        ask = "LIN9nazovTovaru"
        Result = Result & ask.PadRight(45, " "c)

        ask = "LIN10interCisloOdber"
        Result = Result & ask.PadRight(25, " "c)
        ask = "LIN11vBaleni"
        Result = Result & ask.PadRight(12, " "c)

        Return Result
    End Function

    ''' <summary>
    ''' Builds one item record of the same 168-character layout. poradie is the line's sequence
    ''' number supplied by the caller. Numeric columns go through EdiNastavDlzkuLeft and text
    ''' columns through EdiNastavDlzkuRight.
    ''' </summary>
    Private Function VratTXT_LIN(polozka As tPolOPF, poradie As Integer, CisloDL As String, modifikacia As eEdiStruktura) As String
        Dim Result As String = ""
        Dim ask As String = ""

        Result = "LIN"
        ask = poradie.ToString()
        Result = Result & EdiNastavDlzkuLeft(ask, 6)

        ' An item without a catalogue card gets a blank EAN instead of a null dereference.
        ask = If(polozka.Katalog Is Nothing, "", If(polozka.Katalog.EAN.IsNotEmpty(), polozka.Katalog.EAN, ""))
        Result = Result & EdiNastavDlzkuRight(ask, 25)

        If polozka.Katalog Is Nothing Then
            ask = ""
        Else
            ' With the Velvovik flag the card-number column takes KatalogoveCislo instead of Cislo.
            ' A null value in either becomes a blank field.
            If ADE.SpolocneAppDataEcoSun.Velvovik Then
                ask = If(polozka.Katalog.KatalogoveCislo, "")
            Else
                ask = If(polozka.Katalog.Cislo, "")
            End If
        End If
        Result = Result & EdiNastavDlzkuRight(ask, 25)

        ask = polozka.Objednane.ToStringInvariant(3, 3)
        Result = Result & EdiNastavDlzkuLeft(ask, 12)

        ask = If(polozka.MJ Is Nothing, "", If(polozka.Katalog.MJ.Kod.IsNotEmpty(), polozka.Katalog.MJ.Kod, ""))
        Result = Result & EdiNastavDlzkuRight(ask, 3)

        ' The date comes from the parent order (DokladOVPFD), so every line of one order carries
        ' the same expedition date.
        ask = If(CType(polozka, tPolOPF).DokladOVPFD.DatumExpedicie.IsNotEmpty(), CType(polozka, tPolOPF).DokladOVPFD.DatumExpedicie.ToString("yyyyMMdd"), "")
        Result = Result & EdiNastavDlzkuRight(ask, 8)

        ask = "0000"
        Result = Result & EdiNastavDlzkuRight(ask, 4)

        ask = polozka.Nazov
        Result = Result & EdiNastavDlzkuRight(ask, 45, False)

        ' This column always takes KatalogoveCislo, whatever the Velvovik flag is, so with the
        ' flag set the same value appears in both 25-character code columns.
        ask = If(polozka.Katalog Is Nothing, "", If(polozka.Katalog.KatalogoveCislo.IsNotEmpty(), polozka.Katalog.KatalogoveCislo, ""))

        Result = Result & EdiNastavDlzkuRight(ask, 25)

        ' The final 12-character column carries the unit price without VAT.
        ask = CType(polozka, tPolOPF).CenaBezDph.ToStringInvariant(3, 3)
        Result = Result & EdiNastavDlzkuLeft(ask, 12)

        Return Result
    End Function

    Private Sub BarButtonItemObrarel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemObrarel.ItemClick
        ObrarelGenerovanie()
    End Sub

    Private Sub ObrarelGenerovanie()
        ' Nothing means the user cancelled the selection dialog, so nothing is generated.
        Dim qOz = DajOznacene("Export objednávok do SELVAVAN", "Exportovať")
        If qOz Is Nothing Then Exit Sub
        Dim prepojenie As New PrepojenieOBRAREL(ADE)
        ' The progress callbacks are attached just for the generation run and cleared right after
        ' it, so the connection object stops pointing at the application's progress bar.
        prepojenie.FuncZobrazProgressbarZDatInit = AddressOf AplikaciaWin.ProgressBarInit
        prepojenie.FuncZobrazProgressbarZDatUpdate = AddressOf AplikaciaWin.ProgressBarUpdate
        prepojenie.FuncZobrazProgressbarZDatClose = AddressOf AplikaciaWin.ProgressBarClose
        Dim vysl = prepojenie.GenerovatObjednavkyVystavene(True, qOz.Cast(Of tDokladOVPFD).ToList)
        prepojenie.FuncZobrazProgressbarZDatInit = Nothing
        prepojenie.FuncZobrazProgressbarZDatUpdate = Nothing
        prepojenie.FuncZobrazProgressbarZDatClose = Nothing

        ' The result message is shown only when the connection returned some text.
        If vysl.Sprava.IsNotEmpty Then
            Info.ZobrazitText("Priebeh", vysl.Sprava)
        End If

        ' Reloads the grid so that changes made during generation become visible.
        RefreshGrid()
    End Sub

    Private Sub BarButtonItemExportDoXmlVelneza_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExportDoXmlVelneza.ItemClick
        Dim qOz = DajOznacene("Export objednávok do XML Velneza", "Exportovať")
        If qOz Is Nothing Then Exit Sub
        ' The export folder is kept in the GlobalOasis settings. The folder dialog opens only when
        ' no folder is stored yet.
        Dim nastOasisGlobal = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
        If String.IsNullOrEmpty(nastOasisGlobal.ZatazenkaCesta) Then
            Dim default_path = ObneDor.Fw.Base.Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
            Dim browser As New FolderBrowserDialog With {.SelectedPath = default_path}
            ' If the dialog is cancelled, My Documents is used. Either path is written back to the
            ' settings object, so later exports through the same object skip the dialog.
            nastOasisGlobal.ZatazenkaCesta = If(browser.ShowDialog = DialogResult.OK, browser.SelectedPath, default_path)
        End If

        ' The Finally block restores the normal cursor even when the export throws.
        Me.Cursor = Cursors.WaitCursor
        Try
            qOz.Cast(Of tDokladOVPFD).ExportToHydrosXml(nastOasisGlobal.ZatazenkaCesta)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Joins the panel's criteria with And into CriteriaSpojene. Only a server-mode source
    ''' (XPServerCollectionSourceSun) also gets it as FixCriteria.
    ''' </summary>
    Public Overridable Sub NastavCriteriaPanelu()
        CriteriaSpojene = CriteriaOperator.And(Criteria)
        If TypeOf DataSource Is XPServerCollectionSourceSun Then
            Me.FixCriteria = CriteriaSpojene
        End If
    End Sub

    Private Sub BarButtonItemGenerDL_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGenerDL.ItemClick
        VytvoritPrijemExterny(True, Me)
    End Sub


    ''' <summary>
    ''' Checks the user's rights, lets the user pick orders from the given panel, and warns about
    ''' orders whose recomputed price differs from Uhrada. It then sends tDokladPE documents through
    ''' a temporary panel and reports the outcome in an alert. All data access goes through one
    ''' UnitOfWorkEcoSun that is disposed at the end of the Using block.
    ''' </summary>
    Shared Sub VytvoritPrijemExterny2(lLenDL As Boolean, upanel As uPanelGrid)
        Dim oAplikaciaData = CType(upanel.oAplikaciaData, AplikaciaDataEcosun)
        ' Users whose access to agenda OasisFaDlPE is Imunny are stopped before any unit of work
        ' or wait form is created.
        If oAplikaciaData.AktualnyUzivatel.PristupAgendyNovy("OasisFaDlPE") = eOpravnenieAgendaUzivatelPZ.Imunny Then
            Info.Zakaz("Nemáte oprávnenie na vytváranie dokladov FD/DL!")
            Exit Sub
        End If


        Using oUnitOfWork As New UnitOfWorkEcoSun(oAplikaciaData)
            ' lLenDL only selects the wording used in dialogs and in the final report.
            Dim typGenerVP = If(lLenDL, "dodacie listy", "FA došlé")
            Dim tmpReport As String = ""

            ' Opens the wait form; WaitForStartApp(False) at the end of the block closes it.
            Call ObneDor.Fw.Win.SpolFun.WaitForStartApp(True, "Generovanie príjmových dokladov")


            ' Orders without a partner organisation or without a type are dropped. Where is lazy,
            ' so Count and ForEach each run the filter again over the selection.
            Dim qOasisFaDlPE As IEnumerable(Of tDokladOVPFD) = upanel.DajOznacene(String.Format("Generovať {0} z označených objednávok", typGenerVP), "Generovať", oUnitOfWork).Cast(Of tDokladOVPFD).Where(Function(x) CType(x, tDokladFenrevelShop).Organizacia IsNot Nothing AndAlso x.Typ IsNot Nothing)

            ' AndAlso ensures the question is asked only when Tallafen is set.
            Dim lCenyZObjednavok As Boolean = oAplikaciaData.SpolocneAppData.Tallafen AndAlso Info.Yn("Aktualizovať ceny podľa skladových kariet <áno> ", "ponechať ceny z objednávky <nie>")
            If qOasisFaDlPE.Count > 0 Then
                Dim sMsg As New StringBuilder()
                Dim upislo As String = "Pozor! Na týchto DL je potrebné zmeniť predajnú cenu:"
                sMsg.Append(upislo)

                Dim zZoznamDL As List(Of String) = Nothing
                Dim Align As New XPCollectionSun(oUnitOfWork, GetType(tDokladPE))

                qOasisFaDlPE.ForEach(Sub(x)
                                         Dim cislo As String = x.CisloOBJ
                                         ' Each item counts CenaBezDph when something was ordered,
                                         ' otherwise CenaBezDphLF. Example: items (Objednane 2,
                                         ' CenaBezDph 10) and (Objednane 0, CenaBezDphLF 14)
                                         ' average to 12.
                                         Dim PriemCenaObj As Decimal = x.Polozky.Cast(Of tPolOPF).Average(Function(y) If(y.Objednane <> 0, y.CenaBezDph, y.CenaBezDphLF))

                                         ' The percentage comes from the partner's
                                         ' partnerOrgProcenta codebook entry valid at
                                         ' PlatnostneDatum.
                                         Dim oProce As tProcent = CType(x, tDokladFenrevelShop).Organizacia.VratBiznysCiselnikPodlaSkupiny(eSkupinaCiselnika.partnerOrgProcenta, oAplikaciaData.PlatnostneDatum, "5%").Procento

                                         ' Math.Ceiling rounds the computed price up to a whole
                                         ' number (12.01 gives 13). The result is compared with
                                         ' the order's Uhrada, and a mismatch adds a warning line.
                                         Dim PopVelvovik As Decimal = Math.Ceiling((PriemCenaObj + PriemCenaObj * oProce.Percento / (1 + oProce.Percento / 100)))
                                         If PopVelvovik <> x.Uhrada Then
                                             sMsg.Append(String.Format("{0}{1}: Pôvodná cena bola  {2}, nová cena je {3}", vbCrLf, cislo, x.Uhrada, PopVelvovik))
                                         End If
                                     End Sub)

                ' The builder is longer than its heading only when at least one mismatch line was
                ' appended, so the warning appears only then.
                If sMsg.Length > upislo.Length Then
                    sMsg.Remove(sMsg.Length - 1, 1)
                    Info.Vystraha(sMsg.ToString)
                End If

                If Align.Count > 0 Then
                    ' The temporary tDokladPE panel shares this unit of work, exists only for the
                    ' e-mail call and is disposed right after it.
                    Dim oPanelPe As New uPanelGridPe With {.oAplikaciaWin = upanel.oAplikaciaWin, .Uow = oUnitOfWork, .PomObjectType = GetType(tDokladPE)}
                    oPanelPe.InitAsParent(Align, Nothing, upanel.oAplikaciaWin, False, False, Nothing)
                    Call SpolFunES.VytlacDokladPE(2, eTlacCezKlaves.E_mailDodavatel, oPanelPe, Nothing, Nothing)
                    oPanelPe.Dispose()
                End If
                tmpReport = tmpReport & String.Format(String.Format("{0}Vygenerované {1} boli označené symbolom 'O'.", vbCrLf, typGenerVP))
                ' In preview mode (Nahlad) the calling grid is not refreshed.
                If upanel.Rezim <> ePanelRezim.Nahlad Then upanel.RefreshGrid()
            Else
                tmpReport = tmpReport & String.Format(String.Format("Neboli vygenerované žiadne {0}", typGenerVP))
            End If

            Dim alert As New DevExpress.XtraBars.Alerter.AlertInfo("Generovanie dokladov", tmpReport)
            Dim oMain = CType(Fw.Win.AplikaciaWin.MainForm, frmMDIEcoSunMain)
            ' The alert settings are swapped out for the time of this one Show and then restored
            ' from the saved values.
            Dim zaloha = SpolFunES.ZmenNastavenieAlert(oMain.AlertControl1, New Tuple(Of Boolean, Boolean)(False, False))
            oMain.AlertControl1.Show(AplikaciaWin.MainForm, alert)
            SpolFunES.ZmenNastavenieAlert(oMain.AlertControl1, zaloha)
            ObneDor.Fw.Win.SpolFun.WaitForStartApp(False)
        End Using

    End Sub
End Class
End Namespace
