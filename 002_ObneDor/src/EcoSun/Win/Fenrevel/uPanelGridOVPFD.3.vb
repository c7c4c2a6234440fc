Option Compare Text
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSplashScreen
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Repositories
Imports DevExpress.XtraExport.Xls
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.NmvsApiClient
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.IO
Imports DevExpress.XtraGrid
Imports System.Text

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridOVPFD
    Inherits uPanelGrid

    Private Sub uPanelGridVe_PredEditFormCreate(EDP As EditDetailParametre) Handles Me.PredEditFormCreate
        Dim o As tDokladOPF
        o = EDP.EditObject
        ' Both checks can apply to the same order. Either one alone is enough to open it
        ' read-only.
        If EDP.EditMod = EditMod.Modif Then
            If o.CisloDobropisu <> 0 Then
                Info.Vystraha($"K dokladu bol urobený storno doklad číslo {o.CisloDobropisu}. Oprava bude možná až po zrušení storna.")
                EDP.EditMod = EditMod.ReadOnly
            End If
            If o.NeplatnyDoklad Then
                Info.Vystraha("Doklad je neplatný, oprava nie je možná.")
                EDP.EditMod = EditMod.ReadOnly
            End If
        End If
        If EDP.EditMod = EditMod.Storno Then
            If RobimStornoDokladu Then
                ' Cleared before the helper is built, so a later cancellation that does not come
                ' through StornoObjednavky gets no helper.
                RobimStornoDokladu = False
                EDP.PomocnyObjekt = New DokladyHelper(EditDoklad, DokladyHelper.eCoRobim.StornoOPF)
            End If
        End If
    End Sub
    Private Sub StornoObjednavky()
        If EditDoklad Is Nothing Then Exit Sub
        ' The edit form opens in cancellation mode only when OverStorno accepts the current order.
        If DokladyHelper.OverStorno(EditDoklad) Then
            RobimStornoDokladu = True
            EditacnyFormularSpust(EditMod.Storno, 0)
        End If
    End Sub
    Private Sub BarButtonItemStorno_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemStorno.ItemClick
        StornoObjednavky()
    End Sub
    Private Sub BarButtonItemEvvevioExportOV_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemEvvevioExportOV.ItemClick
        ExportDoCSV()
    End Sub
    Private Sub ExportDoCSV()

        Dim frmVyber As FormVyberZGridu
        frmVyber = New FormVyberZGridu(oAplikaciaWin, FindForm, "Export objednávok do .CSV súboru", "Exportovať", False, False, False, False, eTypVyberu.Default)
        If frmVyber.ShowDialogSun(Me) = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim pocetVybranych As Integer
        pocetVybranych = GridView.GetSelectedRows.Length
        Dim kolekciaVybranych As XPCollectionSun(Of tDokladOVPFD) = Nothing
        Dim nevybraneFA As String = ""
        Dim objednavka As tDokladOVPFD = Nothing

        ' A value of 1 exports every X-marked order in the unit of work, whatever the grid shows.
        ' Any other value exports the grid selection.
        If CInt(frmVyber.BLookUpEditTypVyberu.EditValue) = 1 Then
            kolekciaVybranych = New XPCollectionSun(Of tDokladOVPFD)(Uow, CriteriaOperator.Parse("OznacX=?", "X"))
            If kolekciaVybranych.Count > 0 Then
                pocetVybranych = kolekciaVybranych.Count
                If kolekciaVybranych.Count = 1 Then
                    objednavka = kolekciaVybranych(0)
                End If
            Else
                Info.Zakaz("Žiadne objednávky nie sú označené X")
                Exit Sub
            End If
        Else
            If pocetVybranych = 0 Then
                ' With nothing selected, the focused row is selected, so GetSelectedRows(0) and
                ' the file name below have a row.
                GridView.SelectRow(GridView.FocusedRowHandle)
                objednavka = GridView.GetRow(GridView.GetSelectedRows(0))
                pocetVybranych = 1
            End If
        End If

        Cursor = Cursors.WaitCursor

        Dim saveFileDialog1 As New SaveFileDialog()
        saveFileDialog1.InitialDirectory = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        saveFileDialog1.Filter = "Definičné súbory exportu (*.csv)|*.csv"
        saveFileDialog1.FilterIndex = 1
        ' The suggested file name comes from the first selected grid row in both modes.
        saveFileDialog1.FileName = "OBO" & DirectCast(GridView.GetRow(GridView.GetSelectedRows().FirstOrDefault), tDokladOPF).CisloOBJ & ".csv"
        saveFileDialog1.RestoreDirectory = True

        Dim writer As System.IO.StreamWriter

        If saveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Code page 1250 is the Windows Central European code page. The header below has 16
            ' columns, and VratValidnyRiadok must write them in the same order.
            writer = New IO.StreamWriter(saveFileDialog1.OpenFile(), System.Text.Encoding.GetEncoding(1250))
            writer.WriteLine("cislo_objednavky;datum_vystavenia;termin_dodania;subj_id_dodavatel;subj_id_odberatel;cpol;mnozstvo;mj;cena;cme_kod_meny;miesto_dodania;zakazka;poznamka1;poznamka2;akcia;email")
            ' Indexes the X-marked collection when it was loaded, otherwise the selected grid
            ' rows. pocetVybranych was set from whichever one applies.
            For i As Integer = 0 To pocetVybranych - 1
                If kolekciaVybranych IsNot Nothing Then
                    objednavka = kolekciaVybranych(i)
                Else
                    objednavka = GridView.GetRow(GridView.GetSelectedRows(i))
                End If
                Cursor = Cursors.WaitCursor

                Dim odatumvystavenia As String = ""
                Dim odtumdodania As String = ""

                For Each pol As tPolOPF In objednavka.Polozky
                    If pol.DokladOVPFD.Datum.IsNotEmpty Then
                        odatumvystavenia = pol.DokladOVPFD.Datum.Date
                    End If

                    If pol.DokladOVPFD.DatumExpedicie.IsNotEmpty Then
                        odtumdodania = pol.DokladOVPFD.DatumExpedicie.Date
                    End If
                    writer.WriteLine(VratValidnyRiadok(pol))
                Next

            Next

            writer.Dispose()
            writer.Close()
            RefreshGrid()
            Cursor = Cursors.Default

        End If

    End Sub

    ''' <summary>
    ''' Builds one CSV line per order item. Empty dates leave their field empty. A date converted to
    ''' String at midnight shows only the date, in the current culture's short format.
    ''' </summary>
    Private Function VratValidnyRiadok(ByVal polozka As tPolOPF) As String

        Dim format As String = ""
        Dim odatumvystavenia As String = ""
        Dim odtumdodania As String = ""

        If polozka.DokladOVPFD.Datum.IsNotEmpty Then
            odatumvystavenia = polozka.DokladOVPFD.Datum.Date
        End If

        If polozka.DokladOVPFD.DatumExpedicie.IsNotEmpty Then
            odtumdodania = polozka.DokladOVPFD.DatumExpedicie.Date
        End If

        ' miesto_dodania joins the main person's name, mobile and postal address with ", ". Each
        ' part after the name is added only when it is not Nothing, e.g. "name, mobile, address".
        ' The currency is always written as EUR. Zakazka, Prevadzka and the person use ?. and give
        ' empty text when missing. Organizacia, Vytvoril and Katalog have no guard and must be
        ' set.
        format = polozka.DokladOVPFD.CisloOBJ & ";" & odatumvystavenia & ";" & odtumdodania & ";" &
            polozka.DokladOVPFD.Organizacia.IdOrganizacie & ";" & DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.IdOrganizacie & ";" &
            polozka.Katalog.KatalogoveCislo & ";" & polozka.Objednane & ";" & polozka.Katalog.MJ?.Kod & ";" &
            polozka.CenaBezDph & ";EUR;" & polozka.DokladOVPFD.Zakazka?.Prevadzka?.HlavnaOsoba?.CeleMeno &
            If(polozka.DokladOVPFD.Zakazka?.Prevadzka?.HlavnaOsoba?.Mobil?.Cislo IsNot Nothing, ", " & polozka.DokladOVPFD.Zakazka?.Prevadzka?.HlavnaOsoba?.Mobil?.Cislo, String.Empty) &
            If(polozka.DokladOVPFD.Zakazka?.Prevadzka?.PostovaAdresa?.CelaAdresa IsNot Nothing, ", " & polozka.DokladOVPFD.Zakazka?.Prevadzka?.PostovaAdresa?.CelaAdresa, String.Empty) & ";" &
            polozka.Zakazka?.Cislo & ";" & polozka.DokladOVPFD.Vytvoril.CeleMeno &
            If(polozka.DokladOVPFD.Vytvoril.Telefon IsNot Nothing, ", " & polozka.DokladOVPFD.Vytvoril.Telefon, String.Empty) &
            If(polozka.DokladOVPFD.Vytvoril.Mail IsNot Nothing, ", " & polozka.DokladOVPFD.Vytvoril.Mail, String.Empty) & ";" &
            polozka.DokladOVPFD.PoznamkaText & ";" & polozka.DokladOVPFD.Kategoria1?.Nazov & ";" & polozka.Zakazka?.Popis2

        Return format
    End Function

    Private Sub BarButtonItemMailSablona_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemMailSablona.ItemClick
        ' Mail generation needs a current order with an organisation.
        If EditDoklad?.Organizacia Is Nothing Then Exit Sub
        Dim GMSW As GenerovanieMailSablonaWin
        Dim GenerovaniePdfTask As Task(Of FileInfo) = Nothing

        ' The flag is False here, so no PDF task starts and the tuple passes (False, Nothing).
        Dim POUZIT_NOVE_GEN As Boolean = False
        If POUZIT_NOVE_GEN Then
            Dim UPGODPFV As New uPanelGridODPFV
            UPGODPFV.oAplikaciaWin = oAplikaciaWin
            UPGODPFV.oAplikaciaData = ADE
            UPGODPFV.Uow = EditDoklad.Uow
            UPGODPFV.PomObjectType = GetType(tDokladODPFV)
            GenerovaniePdfTask = SpolFunES.AutomatGenerovaniePDF_v2_Async(
                  UPGODPFV, If(EditDoklad.Mena Is Nothing, 172, 174), EditDoklad)
        End If
        GMSW = New GenerovanieMailSablonaWin(oAplikaciaWin)
        GMSW.VyberSablonaGenerujPosli(Me, EditDoklad, (POUZIT_NOVE_GEN, GenerovaniePdfTask))
    End Sub

    Private Sub BarButtonItemKategorizacia_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemKategorizacia.ItemClick
        kategorizujDoklad()
    End Sub
    Private Sub kategorizujDoklad()
        SpolfunOasis.KategorizujDoklad(EditDoklad, oAplikaciaWin, GridView)
    End Sub

    Private Sub BarButtonItemTerminalEan_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTerminalEan.ItemClick
        TerminalEan.ExportZoznamDokladov(Of tDokladOVPFD)(oAplikaciaWin, Uow, GridView)
    End Sub

    Private Sub BarButtonItemExportOvEdi_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemExportOvEdi.ItemClick
        ' Original and D96A differ in the SYS line: Original writes the own organisation's EAN,
        ' D96A writes the order organisation's EAN.
        ExportTXTT(eEdiStruktura.Original)
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        ExportTXTT(eEdiStruktura.D96A)
    End Sub
    Private Sub ExportDoTXT()

        Dim frmVyber As FormVyberZGridu
        frmVyber = New FormVyberZGridu(oAplikaciaWin, FindForm, "Export objednávok do .TXT súboru vo formáte EDI", "Exportovať", False, False, False, False, eTypVyberu.Default)
        If frmVyber.ShowDialogSun(Me) = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim pocetVybranych As Integer
        pocetVybranych = GridView.GetSelectedRows.Length
        Dim kolekciaVybranych As XPCollectionSun(Of tDokladOVPFD) = Nothing
        Dim nevybraneFA As String = ""
        Dim objednavka As tDokladOVPFD = Nothing

        If CInt(frmVyber.BLookUpEditTypVyberu.EditValue) = 1 Then
            kolekciaVybranych = New XPCollectionSun(Of tDokladOVPFD)(Uow, CriteriaOperator.Parse("OznacX=?", "X"))
            If kolekciaVybranych.Count > 0 Then
                pocetVybranych = kolekciaVybranych.Count
                If kolekciaVybranych.Count = 1 Then
                    objednavka = kolekciaVybranych(0)
                End If
            Else
                Info.Zakaz("Žiadne objednávky nie sú označené X")
                Exit Sub
            End If
        Else
            If pocetVybranych = 0 Then
                GridView.SelectRow(GridView.FocusedRowHandle)
                objednavka = GridView.GetRow(GridView.GetSelectedRows(0))
                pocetVybranych = 1
            End If
        End If

        Cursor = Cursors.WaitCursor

        Dim saveFileDialog1 As New SaveFileDialog()
        saveFileDialog1.InitialDirectory = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        saveFileDialog1.Filter = "Definičné súbory exportu (*.txt)|*.txt"
        saveFileDialog1.FilterIndex = 1
        saveFileDialog1.FileName = "OBO" & DirectCast(GridView.GetRow(GridView.GetSelectedRows().FirstOrDefault), tDokladOPF).CisloOBJ & ".txt"
        saveFileDialog1.RestoreDirectory = True

        Dim writer As System.IO.StreamWriter

        If saveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Writes the same semicolon layout as the CSV export. Only the title, filter and
            ' extension differ.
            writer = New IO.StreamWriter(saveFileDialog1.OpenFile(), System.Text.Encoding.GetEncoding(1250))
            writer.WriteLine("cislo_objednavky;datum_vystavenia;termin_dodania;subj_id_dodavatel;subj_id_odberatel;cpol;mnozstvo;mj;cena;cme_kod_meny;miesto_dodania;zakazka;poznamka1;poznamka2;akcia;email")
            For i As Integer = 0 To pocetVybranych - 1
                If kolekciaVybranych IsNot Nothing Then
                    objednavka = kolekciaVybranych(i)
                Else
                    objednavka = GridView.GetRow(GridView.GetSelectedRows(i))
                End If
                Cursor = Cursors.WaitCursor

                Dim odatumvystavenia As String = ""
                Dim odtumdodania As String = ""

                For Each pol As tPolOPF In objednavka.Polozky
                    If pol.DokladOVPFD.Datum.IsNotEmpty Then
                        odatumvystavenia = pol.DokladOVPFD.Datum.Date
                    End If

                    If pol.DokladOVPFD.DatumExpedicie.IsNotEmpty Then
                        odtumdodania = pol.DokladOVPFD.DatumExpedicie.Date
                    End If
                    writer.WriteLine(VratValidnyRiadok(pol))
                Next

            Next

            writer.Dispose()
            writer.Close()
            RefreshGrid()
            Cursor = Cursors.Default

        End If

    End Sub

#Region "Exp faktúr OBO_xxx_PFyyyyy.txt"
    Private Sub ExportTXTT(ByVal modifikacia As eEdiStruktura)
        Dim strom As FormVyberZGriduAdresar
        strom = New FormVyberZGriduAdresar(oAplikaciaWin, FindForm, Uow, Me, "Export faktúr do .TXT súboru", "Exportovať", False)
        If strom.ShowDialogSun(Me) = DialogResult.Cancel Then Exit Sub
        ' Nothing means X mode found no marked records; the message has already been shown.
        Dim xpColl As XPCollectionSun = DajOznaceneEdi(strom)
        If xpColl Is Nothing Then Exit Sub
        Dim objednavka As tDokladOVPFD
        Dim adresar As String = strom.Adresar
        If adresar.IsEmpty Then
            Info.Zakaz("Nebol zvolený cieľový priečinok")
            Exit Sub
        ElseIf Not My.Computer.FileSystem.DirectoryExists(adresar) Then
            Info.Zakaz("Cieľový priečinok neexistuje")
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        Dim DatumOdoslania As String = ""
        Dim modifikaciaLinku As String = ""
        ' Collects the numbers of skipped orders, each followed by a comma, e.g. "125,130,".
        zoznamFA = ""
        For Each objednavka In xpColl
            ' Orders with EdiExpImp set are skipped and get no file.
            If objednavka.EdiExpImp = True Then
                zoznamFA &= objednavka.CisloOBJ.ToString & ","
                Continue For
            End If
            ' One file per order, e.g. order 125 with CisloPF 3 gives OBJ_125_PF3.txt.
            Dim sPDFFileName As String = "OBJ_" & objednavka.CisloOBJ & "_PF" & objednavka.CisloPF & ".txt"
            ' Vytvorenie úplnej cesty k súboru
            Dim pdfFilePathTxtConvert As New FileInfo(Path.Combine(adresar, sPDFFileName))

            ' Otvorenie FileStream v režime "Create", ktorý vytvorí nový súbor alebo prepíše existujúci
            Dim writer As System.IO.StreamWriter
            writer = New IO.StreamWriter(pdfFilePathTxtConvert.Open(FileMode.Create), System.Text.Encoding.GetEncoding(1250))
            Dim datumExp As String = ""
            If objednavka.Datum.IsNotEmpty Then
                datumExp = objednavka.Datum.Date
            Else
                datumExp = ""
            End If

            ' File order is one SYS line, one HDR line, then one LIN line for each written item.
            writer.WriteLine(VratTXT_SYS(objednavka, modifikacia))
            writer.WriteLine(VratTXT_HDR(objednavka, modifikacia))
            ' LIN numbering starts at 1 and counts only written items; marker items do not use a
            ' number.
            Dim i As Integer = 1
            ' Items are sorted by PoradieRiadku, so each marker comes before the items it applies
            ' to.
            For Each pol In objednavka.Polozky.Cast(Of tPolOPF).OrderBy(Function(x) x.PoradieRiadku)
                ' An item whose name starts with "  ***DL" (two spaces) is not written. The 8
                ' characters from index 8 become modifikaciaLinku for the following LIN lines
                ' until the next marker. For "  ***DL ABCDEFGH" that is "ABCDEFGH".
                If pol.Nazov.Length > 6 AndAlso pol.Nazov.Substring(0, 7) = "  ***DL" Then
                    modifikaciaLinku = pol.Nazov.Substring(8, 8)
                Else
                    writer.WriteLine(VratTXT_LIN(pol, i, modifikaciaLinku, modifikacia))
                    i = i + 1
                End If
            Next
            writer.Dispose()
            writer.Close()
            ' The commit runs with application logic switched off for this order, and the flag is
            ' restored right after. Each order is committed on its own.
            objednavka.AplikacnaLogikaVypnuta = True
            Uow.CommitChanges()
            objednavka.AplikacnaLogikaVypnuta = False
        Next
        Cursor = Cursors.Default
        ' The count shown is xpColl.Count, which includes the skipped orders; those are listed in
        ' the last argument.
        If Info.Yn("Export do OBJ_*.txt ukončený.", $"Do priečinka {adresar} boli vygenerované súbory ({xpColl.Count})", "Otvoriť priečinok?", $"(Neexportovane: {zoznamFA})") Then
            Systemove.OtvorPriecinok(adresar, ProcessWindowStyle.Normal)
        End If
        RefreshGrid()
    End Sub

    ''' <summary>
    ''' SYS line: "SYS", the EAN passed to EdiNastavDlzkuRight with width 14, then the fixed
    ''' 14-character text. An empty EAN is passed as "".
    ''' </summary>
    Private Function VratTXT_SYS(ByVal objV As tDokladOVPFD, ByVal modifikacia As eEdiStruktura) As String
        Dim nastav As NastaveniaEcoSun = DirectCast(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia
        Dim organizacia As tOrganizacia = nastav.Global.VlastnaOrganizacia

        Dim strR As String = ""
        Dim EAN As String = ""
        strR = "SYS"
        Select Case modifikacia
            Case eEdiStruktura.Original
                EAN = If(organizacia.EAN.IsNotEmpty, organizacia.EAN, "")
            Case eEdiStruktura.D96A
                EAN = If(objV.Organizacia.EAN.IsNotEmpty, objV.Organizacia.EAN, "")
        End Select

        strR &= EdiNastavDlzkuRight(EAN, 14, True, True)
        EAN = "ED  96AORDERSP"
        strR &= EAN
        Return strR
    End Function


#End Region
    ''' <summary>
    ''' Returns Nothing only when X mode finds no marked records. Otherwise the collection holds the
    ''' X-marked records of ObjectType, the focused row, or the selected rows in selection order.
    ''' </summary>
    Public Function DajOznaceneEdi(ByVal formvyber As FormVyberZGriduAdresar) As XPCollectionSun
        Dim collosp As XPCollectionSun = Nothing
        Dim pocetVybranych As Integer = GridView.GetSelectedRows.Length
        Dim nevybraneFA As String = ""
        If CInt(formvyber.BLookUpEditTypVyberu.EditValue) = 1 Then
            ' The X-marked query covers the whole unit of work and ignores the grid filter.
            collosp = New XPCollectionSun(Uow, ObjectType, CriteriaOperator.Parse("OznacX=?", "X"))
            If collosp.Count > 0 Then
                pocetVybranych = collosp.Count
            Else
                Info.Zakaz("Žiadne záznamy nie sú označené X")
                Return Nothing
            End If
        Else
            collosp = New XPCollectionSun(Uow, ObjectType, False)
            If pocetVybranych = 0 Then
                collosp.Add(DirectCast(GridView.GetRow(GridView.FocusedRowHandle), XPObjectObneDor))
                pocetVybranych = 1
            Else
                Dim selectedRows() As Integer = GridView.GetSelectedRows()
                ' Pre každý vybraný riadok
                For Each selectedRow As Integer In selectedRows
                    collosp.Add(DirectCast(GridView.GetRow(selectedRow), XPObjectObneDor))
                Next
                pocetVybranych = collosp.Count
            End If

        End If
        Return collosp
    End Function

End Class
End Namespace
