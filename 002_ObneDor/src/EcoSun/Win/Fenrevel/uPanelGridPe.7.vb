' Holds two kinds of tool for the document grid. The first is a repair routine that finds document
' items which are missing their link to a component invoice item, logs what it finds and, after
' confirmation, fills the links in. The second is a set of menu-driven exports of the marked
' documents to XML, one for each target format. The repair scans all documents inside a single
' unit of work, keeps a map of the items to fix, and commits nothing until the user confirms. Each
' export first asks for the marked records and stops if none are returned, then asks for a file or
' a folder.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Certif
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraSpreadsheet
Imports System.Xml.Serialization
Imports System.IO
Imports DevExpress.Xpo
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty


Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridPe
  Inherits uPanelGrid

#Region " DEV: Oprava väzieb medzi OBJ/DL "

    ''' <summary>
    ''' Nájde doklady z ktorých vychádzajú ZL podľa objemu (DL) s väzbami značiacimi pôvodný DL podľa ktorého bola vytvorená OPF.
    ''' V kolekcií hladata sú uložené tieto: prvok -> zoznam. Prvok znamená DL podľa ktorého bola vytvorená zložková faktúra.
    ''' Ak poliožky v zozname KOLEKCIA sú súčasťou iného Dl-Obj, tak nie sú v poriadku a treba ich opraviť.
    ''' </summary>
    Private Sub OpravaVaziebObjDl()
      ' The whole scan and fix runs in this one unit of work, so the objects collected in hladata
      ' are the same instances that CommitChanges later saves.
      Using uow = New Data.UnitOfWorkEcoSun(oAplikaciaData)
        Dim cislaDoklad = (From d As Data.tDokladPE
                           In New XPQuery(Of Data.tDokladPE)(uow)
                           Select d.Oid)

        ' The key is the first linked item of a group, and the value holds that group's unlinked
        ' items, which take the key's link values during the fix.
        Dim hladata As New Dictionary(Of Data.tPolFS, List(Of Data.tPolFS))
        Dim chyby(-1) As String
        ' Count runs the Oid query once to size the progress bar, and the For Each below
        ' enumerates it again.
        Dim pocet As Integer = cislaDoklad.Count
        Dim idx As Integer = 0
        Dim popis As String
        Dim log As New System.IO.StringWriter
        log.WriteLine($"--- Start: {Now}")
        popis = "Hľadanie chýbajúcich väzieb medzi OBJ/DL"
        log.WriteLine(popis)
        AplikaciaWin.ProgressBarInit(popis, pocet)
        For Each doklad In cislaDoklad
          idx += 1
          ' Loads each document by its Oid. A document that cannot be found is skipped, but it
          ' still counts toward idx.
          Dim d = uow.FindObjectByOid(Of Data.tDokladPE)(doklad, False)
          If d IsNot Nothing Then
            popis = $"{idx}/{pocet} Doklad {d.Cislo}"
            log.WriteLine(popis)
            ' A True result is handled as a cancel: the bar is closed, the log is written and
            ' nothing is saved.
            If AplikaciaWin.ProgressBarUpdate(popis, idx) Then
              Call AplikaciaWin.ProgressBarClose()
              log.WriteLine("Zrušený proggresbar (hľadanie)")
              OpravaVaziebObjDl_UzavriLog(log)
              Return
            End If

            'Array zoskupení Pol.OPF a jej pôvodného objemu DL
            Dim grupy = (From pol As Data.tPolFS In d.Polozky
                         Group By pol.CharakterPolozky, pol.TuzSamozdanennie, pol.Zapozicka, pol.Vyradena,
                                  pol.CisloPovodnejFA, pol.Koeficient, pol.Nazov, pol.VariantKatalogOid,
                                  pol.VyrobokOid, pol.SkladKarta, pol.Katalog, pol.ZbernyDL,
                                  pol.CenaBezDphCennik, pol.CmCenaBezDph, pol.CenaBezDph, pol.DphSadzba,
                                  pol.DphPlnenie, pol.MJ, pol.Objem, pol.Plocha, pol.Hmotnost,
                                  pol.Zakazka, pol.ZbernaPolozka
                         Into vsetky = Group) _
                         .ToList()
            'Nájde grupy, kde exitujú záznamy v grupe "co" ale nie v "vsetky"
            For Each x In grupy
              ' Inside a group of otherwise identical items, co holds the items with no component
              ' invoice link, and vsetky holds those that have one.
              Dim co = From o In x.vsetky Where o.PolozkaOPF = Guid.Empty
              Dim vsetky = From o In x.vsetky Where o.PolozkaOPF <> Guid.Empty

              ' Only mixed groups need repair. For example, in a group with rows 3, 5 and 7 where
              ' only row 3 is linked, row 3 becomes the key and rows 5 and 7 the list, and the log
              ' line reads "položky p.č. 5,7; vs 3". A group that is all linked or all unlinked is
              ' logged as OK.
              If co.Count > 0 AndAlso vsetky.Count > 0 Then
                Dim opf As tPolFS = vsetky.First
                hladata.Add(opf, co.ToList)
                popis = $"[NIE OK] Doklad číslo {d.Cislo}; položky p.č. {Join(co.Select(Function(p) $"{p.PoradieRiadku}").ToArray(), ",")}; vs {opf.PoradieRiadku}; karta {x.Katalog?.CisloNazov}"
              Else
                popis = $"[OK] Doklad číslo {d.Cislo}; položky p.č. {Join(x.vsetky.Select(Function(p) $"{p.PoradieRiadku}").ToArray(), ",")}; karta {x.Katalog?.CisloNazov}"
              End If
              log.WriteLine(popis)
              ' Each result line, OK or not, also goes through Add into chyby, which is sorted and
              ' shown to the user as the overview after the scan.
              Add(chyby, popis)
            Next

          End If
        Next
        Call AplikaciaWin.ProgressBarClose()

        ' With no mixed groups found, the user is told so, but the overview of OK lines is still
        ' shown.
        If hladata.Count = 0 Then
          Call Info.Oznam(
            "Poškodené väzby nenájdené")
        End If
        'zobrazenie
        Info.ZobrazitText(
            "Prehľad: ", Join(chyby.OrderBy(Function(f) f).ToArray, vbCrLf), True, True)

        'informácia o pozmenených dokladoch
        If hladata.Count > 0 Then
          If Not Info.Yn("Opraviť väzby týchto dokladov?") Then
            log.WriteLine("Oprava dokladov nespustená")
            OpravaVaziebObjDl_UzavriLog(log)
            Return
          Else
            log.WriteLine("Oprava dokladov spustená")
          End If

          '---------------------------
          'OPRAVA VÄZIEB DOKLADU
          '---------------------------
          idx = 0
          pocet = hladata.Count
          AplikaciaWin.ProgressBarInit("Oprava chýbajúcich väzieb", pocet)
          ' Up to this point only in-memory objects change. If the user cancels here, the routine
          ' returns before CommitChanges, so nothing is saved.
          For Each polOpf In hladata
            idx += 1
            popis = $"{idx}/{pocet} - {polOpf.Key.DokladPE?.Cislo}"
            log.WriteLine(popis)
            If AplikaciaWin.ProgressBarUpdate(popis, idx) Then
              log.WriteLine("Zrušený proggresbar (oprava)")
              OpravaVaziebObjDl_UzavriLog(log)
              Return
            End If

            For Each pol In polOpf.Value
              log.WriteLine($"Pol: {pol.PoradieRiadku}")
              ' Copies both link fields from the linked item in the same group, so the repaired
              ' items point to the same component invoice item and document.
              pol.PolozkaOPF = polOpf.Key.PolozkaOPF
              pol.DokladOPF = polOpf.Key.DokladOPF
            Next

          Next
          Call AplikaciaWin.ProgressBarClose()
          popis = "Ukladám zmeny..."
          log.WriteLine(popis)
          ' The bar is set to 9 of 10 so that it looks nearly full while the commit runs.
          AplikaciaWin.ProgressBarInit(popis, 10)
          AplikaciaWin.ProgressBarUpdate("", 9)
          uow.CommitChanges()

          OpravaVaziebObjDl_UzavriLog(log)
          Call AplikaciaWin.ProgressBarClose()

          ' Runs the whole search again after the commit, so the user sees a fresh overview of the
          ' saved state.
          OpravaVaziebObjDl()
        End If
      End Using
    End Sub

    ''' <summary>
    ''' Adds an end timestamp and a separator with blank lines, then writes the collected log text
    ''' to oprava_vazieb_dl_obj.log in the application's log directory. Every exit path of the
    ''' repair routine calls this.
    ''' </summary>
    Private Sub OpravaVaziebObjDl_UzavriLog(logovac As StringWriter)
      logovac.WriteLine($"--- Koniec: {Now}")
      logovac.WriteLine($"__________________________________________________________________________________________________________ {vbCrLf}{vbCrLf}{vbCrLf}{vbCrLf}{vbCrLf}{vbCrLf}")
      Call Subory.StrToFile(logovac.ToString(), IO.Path.Combine(Me.ADE.Cesty.LogDir, "oprava_vazieb_dl_obj.log"), True, "")
    End Sub

#End Region

#Region "  Export faktúr do .XML súboru: formát Szamlak 10 "
  ''' <summary>
  ''' Runs the file-dialog variant of the Szamlak export with the PE type.
  ''' </summary>
  Private Sub BarButtonItemExportSzamlakXml_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExportSzamlakXml.ItemClick
    Call ExportSzamlakXml1("PE")
  End Sub

  ''' <summary>
  ''' Exports to a folder: it starts from the DirVeCsv registry path, or from My Documents if that
  ''' is empty. It then builds the XML, opens the target and moves the result into the chosen
  ''' folder.
  ''' </summary>
  Private Sub ExportSzamlakXml(tpoh As String)
    Dim coll As XPCollectionSun = DajOznacene("Export faktúr do .XML súboru", "Exportovať", Nothing, False, False, False, False, eTypVyberu.Oznacene)
    If coll Is Nothing Then Exit Sub

    Dim dir As String = CType(Microsoft.Win32.Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeCsv", ""), String)
    If String.IsNullOrEmpty(dir) Then
      dir = AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
    End If

    Dim folderDlg As New FolderBrowserDialog
    folderDlg.SelectedPath = dir
    If folderDlg.ShowDialog() = DialogResult.OK Then
      Me.Cursor = Cursors.WaitCursor
      Dim export = New ExportToXmlSzamlak(oAplikaciaData, folderDlg.SelectedPath, tpoh)
      export.SetSourceObject(coll)
      export.VytvorXML()
      Call export.otvorTargetXml()
      Call export.PrelozDoCielovehoAdresare(True)
    End If
    Me.Cursor = Cursors.Default
  End Sub

  ''' <summary>
  ''' Exports to a single file that the user picks. SpustitTXT does the whole export and reports
  ''' success as a Boolean.
  ''' </summary>
  Private Sub ExportSzamlakXml1(tpoh As String)
    Dim coll As XPCollectionSun = DajOznacene("Export faktúr do .XML súboru", "Exportovať", Nothing, False, False, False, False, eTypVyberu.Oznacene)
    If coll Is Nothing Then Exit Sub

    Dim Export As ExportToXmlSzamlak

    Dim saveFileDialog = New SaveFileDialog()
    ' The suggested name uses today's date in yyyyMMdd form, so exports made on different days do
    ' not collide.
    saveFileDialog.FileName = "Szamlak_PE_" & Now.Date.ToString("yyyyMMdd") & ".xml"
    saveFileDialog.Filter = "Súbory XML|*.xml|Všetky súbory (*.*)|*.*"
    saveFileDialog.RestoreDirectory = True

    Dim dir As String = CType(Microsoft.Win32.Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeCsv", ""), String)

    Dim folderDlg As New FolderBrowserDialog
    folderDlg.SelectedPath = dir

    If saveFileDialog.ShowDialog() = DialogResult.OK Then

      Export = New ExportToXmlSzamlak(oAplikaciaData, saveFileDialog.FileName, tpoh)
      ' On failure the user is warned and the routine exits. On success the user is told where the
      ' file was saved.
      If Export.SpustitTXT(coll) = False Then
        Call Info.Vystraha($"Súbor {saveFileDialog.FileName} nebol vygenerovaný!")
        Exit Sub
      Else
        Call Info.Vystraha($"Súbor {saveFileDialog.FileName} je uložený.")
      End If

    End If

  End Sub


#End Region


#Region "Export faktúry do formátu Pohoda .xml"
  Private Sub BarButtonItemExportPohodaXml_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExportPohodaXml.ItemClick
    Call ExportPohodaa()
  End Sub

  ''' <summary>
  ''' Follows the same folder-based steps as the folder Szamlak export, but uses the Pohoda exporter
  ''' with the fixed PE type.
  ''' </summary>
  Private Sub ExportPohodaa()
    Dim coll As XPCollectionSun = DajOznacene("Export faktúr do .XML súboru", "Exportovať", Nothing, False, False, False, False, eTypVyberu.Oznacene)
    If coll Is Nothing Then Exit Sub

    Dim dir As String = CType(Microsoft.Win32.Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeCsv", ""), String)
    If String.IsNullOrEmpty(dir) Then
      dir = AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
    End If

    Dim folderDlg As New FolderBrowserDialog
    folderDlg.SelectedPath = dir

    If folderDlg.ShowDialog() = DialogResult.OK Then
      Me.Cursor = Cursors.WaitCursor

      Dim export = New ExportToXmlPohoda(oAplikaciaData, folderDlg.SelectedPath, "PE")
      export.SetSourceObject(coll)
      export.VytvorXML()
      Call export.otvorTargetXml()
      Call export.PrelozDoCielovehoAdresare(True)
    End If
    ' The cursor is reset on both paths, including when the folder dialog is cancelled.
    Me.Cursor = Cursors.Default
  End Sub

#End Region


End Class
End Namespace
