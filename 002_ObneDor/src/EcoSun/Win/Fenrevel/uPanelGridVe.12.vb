' Adds the VE document grid's extra actions: assigning a shared notification ID to the checked
' documents, a delete override that can flag contract meter readings for rollback, export entry
' points, FormCalririo dialogs in four modes, storno of a previous year's document,
' production-correction dialogs and toggling of transfer buttons when the focused row changes.
' Most handlers get the checked rows through DajOznacene and pass them to an exporter or dialog,
' then report the outcome or refresh the grid. Option Compare Text makes plain string =
' comparisons in this class case-insensitive.
Option Compare Text

Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraNavBar
Imports Microsoft.Win32
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.BaseGrid
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win.FormCommon
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty


Namespace EcoSun.Win.Fenrevel
  Partial Public Class uPanelGridVe
    Inherits uPanelGrid
    Implements ObneDor.EcoSun.Data.iFiscalEcoSunForm


#Region "private"


#End Region


#Region "public"


#End Region


    Private Sub PriraditNotifikaciaID()

      ' The method acts only while its button is both shown and enabled, so calling it at any
      ' other time does nothing.
      If Not BarButtonItemPriraditNotifikaciaID.Visibility = BarItemVisibility.Always OrElse Not BarButtonItemPriraditNotifikaciaID.Enabled Then
        Return
      End If

      If Not ADE.SpolocneAppDataEcoSun.ElneNex Then
        Return
      End If


      Using uow As New UnitOfWorkEcoSun(oAplikaciaData)

        ' The selection is loaded into this method's own unit of work, so all ID changes are saved
        ' by the single commit at the end; no selection or a cancelled dialog ends here.
        Dim xpc As XPCollectionSun = DajOznacene("Zmena ID pre notifikácie", "Potvrdiť", uow, True, False, False, True)
        If xpc Is Nothing OrElse xpc.Count <= 0 Then
          Return
        End If

        Dim zoznamVE As List(Of tDokladVE) = xpc.Cast(Of tDokladVE)().Select(Function(d) d).ToList()

        ' All checked documents must share one Organizacia; checking documents for two
        ' organizations gives a distinct count of 2 and stops before any prompt for an ID.
        If zoznamVE.Select(Function(d) d.Organizacia).Distinct().Count() <> 1 Then
          Info.Zakaz("Faktúry s rovnakým ID notifikácie musia byť vystavené na rovnakú organizáciu.")
          Return
        End If

        Dim idNotifikacie As String = String.Empty
        ' A False result from the text prompt cancels the whole operation with nothing changed;
        ' otherwise the entered text is in idNotifikacie.
        If Not Info.ZadajText("ID pre notifikácie", "Zadajte ID:", idNotifikacie, "", False) Then
          Return
        End If

        Dim nastavitIDnaNULL As Boolean = False
        ' An empty ID triggers an extra question, and the answer only affects the organization
        ' check below; the loop still writes the empty ID either way.
        If String.IsNullOrEmpty(idNotifikacie) Then
          nastavitIDnaNULL = Info.Yn("Vynulovať ID?")
        End If

        ' Adds every stored document that already carries this ID, so the next check covers both
        ' the selection and existing holders; a checked document that already has the ID appears
        ' twice, which leaves the distinct count unchanged.
        zoznamVE.AddRange(New XPQuery(Of tDokladVE)(uow).Where(Function(d) d.IdNotifikacie = idNotifikacie))

        ' Example: checked documents belong to organization A and ID X already sits on a document
        ' for organization B, so the count is 2 and the change is refused. When clearing the ID
        ' the check is skipped, because many organizations may hold an empty ID.
        If zoznamVE.Select(Function(d) d.Organizacia).Distinct().Count() <> 1 _
        AndAlso Not nastavitIDnaNULL Then
          Dim oznaceneOid As IEnumerable(Of Guid) = xpc.Cast(Of tDokladVE)().Select(Function(dd) dd.Oid)
          ' Only documents outside the selection are listed, so the message names the existing
          ' holders of the ID; appending an empty string turns a missing number into text.
          Dim zoDokladov As String = String.Join(", ", zoznamVE.Where(Function(d) Not oznaceneOid.Contains(d.Oid)).Select(Function(d) d.CisloFa & "").ToArray())
          Info.Zakaz(String.Format("Zadané ID ({0}) je už použité na faktúre vystavenej na inú organizáciu. ({1}) {2}Faktúry s rovnakým ID notifikácie musia byť vystavené na rovnakú organizáciu.", idNotifikacie, zoDokladov, vbCrLf))
          Return
        End If

        Dim listLen As Integer = xpc.Count
        Dim lineItem As Integer = 0

        AplikaciaWin.ProgressBarInit("Nastavovanie ID notifikácií", listLen)

        For Each dpe As tDokladVE In xpc.Cast(Of tDokladVE)()

          lineItem += 1

          ' A True result from the progress update ends the method before CommitChanges is
          ' reached, so cancelling mid-loop saves none of the assignments.
          If AplikaciaWin.ProgressBarUpdate(String.Format("{0}", dpe.CisloFa), lineItem) Then
            AplikaciaWin.ProgressBarClose()
            Return
          End If

          dpe.IdNotifikacie = idNotifikacie

        Next


        AplikaciaWin.ProgressBarUpdate("Ukladám dokladom nové ID...", lineItem)

        uow.CommitChanges()

        AplikaciaWin.ProgressBarClose()

        ' Reloads the grid so the new IDs become visible.
        RefreshGrid()

      End Using

    End Sub

    Public Overrides Sub Vymaz()

      ' The null-conditional makes a missing EditDoklad yield False here, so no contract lookup
      ' runs without an edited document.
      Dim vymazatFaktuLenPripocitat As Boolean = ADE.SpolocneAppDataEcoSun.Obrefen AndAlso EditDoklad?.GeneratorFaOid <> Guid.Empty

      If vymazatFaktuLenPripocitat Then
        Dim objZml As tZmluva = Uow.GetObjectByKey(Of tZmluva)(EditDoklad.GeneratorFaOid)
        ' The question is asked only when the contract's PoslednaFakturacia equals this document's
        ' date; the flag is set on the document before MyBase.Vymaz performs the deletion.
        If objZml IsNot Nothing AndAlso objZml.PoslednaFakturacia = EditDoklad.Datum Then
          If Info.Yn("Faktúra bola vygenerovaná zo zmluvy, chcete zmeniť na počítadlách stavy na predchádzajúce?") Then
            EditDoklad.ZmenitStavyNaPocitadlach = True
          End If
        End If
      End If

      MyBase.Vymaz()

    End Sub

    Private Sub BarButtonItemExportCsvAsseco_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExportCsvAsseco.ItemClick
      ExportCSV("asseco")
    End Sub

    Private Sub BarButtonItemExportSzamlakXML_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExportSzamlakXML.ItemClick
      ExportSzamlakXml1("VE")
    End Sub

    Private Sub ExportSzamlakXml(tpoh As String)
      Dim xpc As XPCollectionSun = DajOznacene("Export faktúr do .XML súboru", "Exportovať")
      If xpc Is Nothing Then
        Return
      End If

      ' The folder remembered under DirVeCsv is the starting point; when it is empty, My Documents
      ' with a trailing backslash from AddBs is used.
      Dim filePath As String = CStr(Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeCsv", ""))
      If String.IsNullOrEmpty(filePath) Then
        filePath = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
      End If

      Dim fbd As FolderBrowserDialog = New FolderBrowserDialog() With {.SelectedPath = filePath}

      If fbd.ShowDialog() = DialogResult.OK Then
        Cursor = Cursors.WaitCursor

        ' The exporter is given the selection through SetSourceObject, and its steps are then
        ' called in this fixed order.
        Dim export As New ExportToXmlSzamlak(oAplikaciaData, filePath, tpoh)
        export.SetSourceObject(xpc)
        export.VytvorXML()
        export.otvorTargetXml()
        export.PrelozDoCielovehoAdresare(True)

      End If

      Cursor = Cursors.Default

    End Sub

    Private Sub ExportSzamlakXml1(tpoh As String)
      Dim xpc As XPCollectionSun = DajOznacene("Export faktúr do .XML súboru", "Exportovať")
      If xpc Is Nothing Then
        Return
      End If

      Dim export As ExportToXmlSzamlak
      ' The suggested file name ends with today's date formatted as yyyyMMdd, so exports from
      ' different days do not collide by default.
      Dim saveFileDialog As New SaveFileDialog With {
        .FileName = "Szamlak_VE_" & Now.Date.ToString("yyyyMMdd") & ".xml",
        .Filter = "Súbory XML|*.xml|Všetky súbory (*.*)|*.*",
        .RestoreDirectory = True
      }

      Dim filePath As String = CStr(Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeCsv", ""))
      If String.IsNullOrEmpty(filePath) Then
      End If

      Dim fbd As FolderBrowserDialog = New FolderBrowserDialog() With {.SelectedPath = filePath}

      If saveFileDialog.ShowDialog() = DialogResult.OK Then

        export = New ExportToXmlSzamlak(oAplikaciaData, saveFileDialog.FileName, tpoh)
        ' SpustitTXT reports success as a Boolean, and either outcome is shown with the file name
        ' the user chose.
        If export.SpustitTXT(xpc) = False Then
          Info.Vystraha(String.Format("Súbor {0} nebol vygenerovaný!", saveFileDialog.FileName))
        Else
          Info.Vystraha(String.Format("Súbor {0} je uložený.", saveFileDialog.FileName))
        End If
      End If

    End Sub


    Private Sub ExportBiztalkXml(tpoh As String)
      Dim xpc As XPCollectionSun = DajOznacene("Export faktúr do .XML súboru", "Exportovať")
      If xpc Is Nothing Then
        Return
      End If

      ' The options dialog supplies both the target folder and the IncludeEDI setting copied onto
      ' the exporter.
      Dim exportDirectoryWithXmlCout = New ExportXmlBiztalkVolby(oAplikaciaData)
      If exportDirectoryWithXmlCout.ShowDialog() = DialogResult.OK Then
        Dim export As New ExportToXmlBiztalk(oAplikaciaData, exportDirectoryWithXmlCout.SelectedPath, tpoh)
        export.IncludeEDI = exportDirectoryWithXmlCout.IncludeEDI
        If Not export.SpustitTXT(xpc) Then
          Info.Vystraha(String.Format("Súbory v adresári {0} neboli vygenerované!", exportDirectoryWithXmlCout.SelectedPath))
        Else
          ' The reported count is the number of checked documents, not a count of files found in
          ' the folder.
          Info.Vystraha(String.Format("Súbory ({0}) boli uložené do adresára {1}.", xpc.Count, exportDirectoryWithXmlCout.SelectedPath))
        End If
      End If
    End Sub

    Private Sub ExportOberonXml(tpoh As String)

      Dim xpc As XPCollectionSun = DajOznacene("Export faktúr do .XML súborov", "Exportovať")
      If xpc Is Nothing Then
        Return
      End If

      Dim export As ExportToXmlOberon
      Dim filePath As String = CStr(Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeOberon", ""))
      If String.IsNullOrEmpty(filePath) Then
      End If

      Dim fbd As FolderBrowserDialog = New FolderBrowserDialog() With {.SelectedPath = filePath}
      If fbd.ShowDialog() = DialogResult.OK Then
        ' The chosen folder is written back to the registry before exporting, so the next Oberon
        ' export starts in it.
        Registry.SetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeOberon", fbd.SelectedPath)
        export = New ExportToXmlOberon(oAplikaciaData, fbd.SelectedPath, tpoh)
        If Not export.SpustitTXT(xpc) Then
          Info.Vystraha(String.Format("Súbory v adresári {0} neboli vygenerované!", fbd.SelectedPath))
        Else
          Info.Vystraha(String.Format("Súbory ({0}) boli uložené do adresára {1}.", xpc.Count, fbd.SelectedPath))
        End If
      End If
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemCalririoAPI.ItemClick
      ' The dialog mode decides the operation; ShowDialog forms are not disposed when closed,
      ' hence the explicit Dispose in this and the next three handlers.
      Dim fChame As New FormCalririo(oAplikaciaWin, Me, TypSluzbyCalririo.Objednaj)
      fChame.ShowDialog()
      fChame.Dispose()
    End Sub

    Private Sub BarButtonItem7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemCalririoOdstranenie.ItemClick
      Dim fChame As New FormCalririo(oAplikaciaWin, Me, TypSluzbyCalririo.Odstran)
      fChame.ShowDialog()
      fChame.Dispose()

    End Sub

    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemCalririoBalikyStav.ItemClick
      Dim fChame As New FormCalririo(oAplikaciaWin, Me, TypSluzbyCalririo.NacitajStav)
      fChame.ShowDialog()
      fChame.Dispose()
    End Sub

    Private Sub BarButtonItem5_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUlozStitok.ItemClick
      Dim fChame As New FormCalririo(oAplikaciaWin, Me, TypSluzbyCalririo.VytlacStitok)
      fChame.ShowDialog()
      fChame.Dispose()

    End Sub

    Private Sub BarButtonItemExportXmlBiztalk_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemExportXmlBiztalk.ItemClick
      ExportBiztalkXml("VE")
    End Sub

    Private Sub BarButtonItemStornoMinRok_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemStornoMinRok.ItemClick
      Dim uow As UnitOfWorkEcoSun
      ' For a calendar year the previous year is simply RokAkoInt minus one; otherwise it is
      ' looked up in ROTDict, and a missing entry stops with a warning.
      If oAplikaciaData.ROT.AppRok.JeKalendarny Then
        uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(oAplikaciaData, oAplikaciaData.RokAkoInt - 1, eAplikaciaTyp.FS, "1")
      Else
        Dim predoslyRok As AppRok = oAplikaciaData.ROTDict.PredoslyRok(oAplikaciaData.ROT.AppRok)
        If predoslyRok Is Nothing Then
          Info.Vystraha("Predchádzajúci účtovný rok nie je definovaný.")
          Return
        End If
        uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(oAplikaciaData, predoslyRok.Rok, eAplikaciaTyp.FS, "1")
      End If
      ' The picker grid works on the previous year's unit of work, so the focused object belongs
      ' to that year's data.
      Dim gridFakturyDF As New GridRok(GetType(tDokladVE), uow, oAplikaciaWin, Nothing, Nothing, True)
      Dim res As DialogResult = gridFakturyDF.ShowDialog()
      If res = DialogResult.OK Then
        Dim dokladVE As tDokladVE = gridFakturyDF.GridPanel.FocusedObject
        If dokladVE Is Nothing Then
          Return
        End If
        ' Only when OverStorno accepts the document are the storno fields set, and they must be
        ' set before the editor opens in Novy mode so the new document is built as its storno.
        If DokladyHelper.OverStorno(dokladVE) Then
          RobimStornoDokladuMinRok = True
          EditDokladMinRok = dokladVE
          EditacnyFormularSpust(EditMod.Novy)
        End If
      End If
    End Sub


    Private Sub BarButtonItemEdiCsvGrit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemEdiCsvGrit.ItemClick
      ExportCSV("EdiCsvGrit")
    End Sub

    Private Sub BarButtonItemGenerovatKorekciuVyroby_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenerovatKorekciuVyroby.ItemClick
      If Not BarButtonItemGenerovatKorekciuVyroby.Visibility = BarItemVisibility.Always Then
        Return
      End If

      KorekciaVyroby(False)

    End Sub

    Private Sub BarButtonItemZrusitKorekciuVyroby_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZrusitKorekciuVyroby.ItemClick
      If Not BarButtonItemZrusitKorekciuVyroby.Visibility = BarItemVisibility.Always Then
        Return
      End If

      KorekciaVyroby(True)
    End Sub

    Private Sub KorekciaVyroby(zrusit As Boolean)


      ' Refreshing before the dialog gives it current data, and refreshing afterwards shows
      ' whatever the dialog changed.
      RefreshGrid()

      Dim korekciaVyroby As New FormKorekciaVyroby(oAplikaciaWin, Uow, zrusit)
      korekciaVyroby.ShowDialog()
      korekciaVyroby.Dispose()

      RefreshGrid()

    End Sub

    Private Sub uPanelGridVe_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles Me.FocusedRowChanged
      ' The button visibility logic applies only when Jaldebex is set.
      If Not oAplikaciaData.SpolocneAppData.Jaldebex Then
        Return
      End If
      Dim dokladVe As tDokladVE = GridView.GetRow(GridView.FocusedRowHandle)
      If dokladVe Is Nothing OrElse dokladVe.Polozky.Count = 0 Then
        Return
      End If
      ' Whether the first item's stock document exists and has a type code containing HOT decides
      ' which visibility rules apply to the whole document.
      Dim polFsPrvaPol As tPolFS = dokladVe.Polozky(0)
      Dim dokladSkladFS As tDokladOPF = polFsPrvaPol.DokladOPF
      ' Contains is case-sensitive even under Option Compare Text. In this branch the buttons are
      ' only ever hidden, never shown, so if no condition hides them they keep their previous
      ' visibility.
      If dokladSkladFS IsNot Nothing AndAlso dokladSkladFS.Typ.Kod.Contains("HOT") Then
        If Not dokladVe.FA Then
          BarButtonItemPrevodSHOP.Visibility = BarItemVisibility.Never
          BarButtonItemPrevodSHOPZmenaPlatidiel.Visibility = BarItemVisibility.Never
        End If
        For Each pol As tPolFS In dokladVe.Polozky
          Dim sFA As String
          ' Each item runs its own query to find the linked tPolOPF by PolozkaPFOid; an item
          ' without a match yields Nothing and cannot hide the buttons.
          Dim polOpf As tPolOPF = (From po As tPolOPF In New XPQuery(Of tPolOPF)(Uow) Where po.Oid = pol.PolozkaPFOid).FirstOrDefault
          sFA = polOpf?.GetMemberValue("OznacF")?.ToString
          ' Under Option Compare Text this also matches a lower-case f; the first match hides both
          ' buttons and ends the loop.
          If sFA = "F" Then
            BarButtonItemPrevodSHOP.Visibility = BarItemVisibility.Never
            BarButtonItemPrevodSHOPZmenaPlatidiel.Visibility = BarItemVisibility.Never
            Exit For
          End If
        Next
      Else
        ' Outside the HOT case the FA flag alone decides, and both buttons are set explicitly to
        ' hidden or shown.
        If Not dokladVe.FA Then
          BarButtonItemPrevodSHOP.Visibility = BarItemVisibility.Never
          BarButtonItemPrevodSHOPZmenaPlatidiel.Visibility = BarItemVisibility.Never
        Else
          BarButtonItemPrevodSHOP.Visibility = BarItemVisibility.Always
          BarButtonItemPrevodSHOPZmenaPlatidiel.Visibility = BarItemVisibility.Always
        End If
      End If
    End Sub

    Private Sub BarButtonItemEdiTXT8_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemEdiTXT8.ItemClick
      ' Passes the format number 8 and False to the shared TXT export.
      ExportTXTT(8, False)
    End Sub

    Private Sub BarButtonItemXmlOberon_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemXmlOberon.ItemClick
      ExportOberonXml("VE")
    End Sub

    Private Sub BarButtonItemMoneyS3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemMoneyS3.ItemClick
      ExportMoneyS3Xml("VE")
    End Sub

  End Class
End Namespace
