' Adds toolbar handlers to a grid panel of tDokladVE documents: mailing a document from a template
' with an optional PDF, cash payment, a turnover-decline report email, and XML and CSV exports.
' The XML export routines share one flow: they get the rows to export, read the last folder from
' the registry value "DirVeCsv" and let the user confirm a folder. They then drive an exporter by
' calling SetSourceObject, VytvorXML, otvorTargetXml and PrelozDoCielovehoAdresare in that order.
' ExportPohoda differs: it picks rows through FormVyberZGridu and passes an empty target path
' instead of asking for a folder.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns

Imports DevExpress.XtraBars
Imports DevExpress.Data.Filtering
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports System.IO
Imports System.Xml

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Win
Imports DevExpress.Xpo
Imports Microsoft.Win32
Imports DevExpress.XtraReports.UI


Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridVe
    Inherits uPanelGrid
    Implements iFiscalSelneRixForm

    Private Sub BarButtonItemMailSablona_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemMailSablona.ItemClick
        ' The null-conditional check returns both when no document is being edited and when that
        ' document has no Organizacia.
        If EditDoklad?.Organizacia Is Nothing Then Return

        Dim aPrilozitPdf = ADE.Nastavenia.GlobalOasis.PriOdoslaniDokladuFunkciouSablonouMailuPridatPdfDokladuDoPrilohy
        Dim aTaskZooformat As Threading.Tasks.Task(Of IO.FileInfo) = Nothing

        ' When the global setting is on, PDF generation starts asynchronously on a new
        ' uPanelGridVe that shares this panel's application objects and the document's unit of
        ' work. The second argument depends on whether the document has a Mena.
        If aPrilozitPdf Then
            aTaskZooformat = SpolFunES.AutomatGenerovaniePDF_v2_Async(New uPanelGridVe With {.oAplikaciaWin = Me.oAplikaciaWin, .oAplikaciaData = Me.ADE, .Uow = CType(EditDoklad, XpoSelneRix).Uow, .PomObjectType = GetType(tDokladVE)}, If(EditDoklad.Mena Is Nothing, 132, 135), EditDoklad)
        End If

        Dim aFL As New GenerovanieMailSablonaWin(CType(oAplikaciaWin, ObneDor.EcoSun.Win.AplikaciaWinEcoSun))
        ' The task is not awaited here; it goes to the mail builder as a tuple with the flag, and
        ' stays Nothing when the setting is off.
        aFL.VyberSablonaGenerujPosli(Me, EditDoklad, (aPrilozitPdf, aTaskZooformat))
    End Sub


    Private Sub BarButtonItemUhradaHotovostna_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUhradaHotovostna.ItemClick
        HotovostnaUhrada()
    End Sub

    Private Sub BarButtonEmailPoklesObratu_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonEmailPoklesObratu.ItemClick
        'aktuálne obdobie
        Dim aObd As Integer
        Dim aRok As Integer
        ' For a calendar year, the period number and year are used as they are; otherwise the
        ' period's start date supplies them, so a period starting in March gives aObd 3 and that
        ' date's year.
        If oAplikaciaData.ROT.AppRok.JeKalendarny Then
            aObd = oAplikaciaData.ROT.Obdobie
            aRok = CInt(oAplikaciaData.ROT.AppRok.Rok)
        Else
            Dim aDat = oAplikaciaData.ROT.AppRok.ZaciatokObdobia(oAplikaciaData.ROT.Obdobie)
            aObd = aDat.Month
            aRok = aDat.Year
        End If

        Dim aPopisUziv = GeneratorPoklesuObratov.VratHtmlTelo(GeneratorPoklesuObratov.DajZoznamPoklesovPreMail(CType(Uow, UnitOfWorkSelneRix), CType(oAplikaciaData, AplikaciaDataSelnerix), aObd, False), aObd, aRok)
        ' An empty body means there is nothing to report, so no dialog is shown and no mail is
        ' sent.
        If String.IsNullOrEmpty(aPopisUziv) Then Return

        Dim aF As New FormPoklesObratov(oAplikaciaWin, aPopisUziv)
        If aF.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Recipients come from the dialog, while the subject is fixed and the body is the same
            ' HTML the user previewed; the returned flag only chooses which message box appears.
            Dim aPoslane = ObneDor.EcoSun.Data.MailyEcoSun.Posli(aF.VratEmailyAdresantov, String.Empty, String.Empty, "Prehľad poklesu v obratoch", aPopisUziv, ObneDor.Fw.Base.eMailyFormatTela.html, Nothing, Nothing)
            If aPoslane Then
                MsgBox("Email sa podarilo odoslať.", vbOKOnly, "Oznamenie o odoslani emailu.")
            Else
                MsgBox("Email sa nepodarilo odoslať. Skontrolujte nastavenia pre odosielanie emailov.", vbOKOnly, "Oznamenie o odoslani emailu.")
            End If

        End If

    End Sub

    Private Sub BarButtonPohoda_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPohoda.ItemClick
        ExportPohodaa()

    End Sub

    Private Sub ExportPohodaa()
        Dim aTagString = "VE"
        Dim aZoznam As XPCollectionSun

        ' DajOznacene returns Nothing when the user cancels the selection, which ends the export
        ' before any folder dialog is shown.
        aZoznam = DajOznacene("Export faktúr do .XML súboru", "Exportovať", Nothing, False, False, False, False, Nothing)
        If aZoznam Is Nothing Then Exit Sub

        Dim aPosledneXml As String
        ' Registry.GetValue returns Nothing when the key is absent and "" when only the value is
        ' absent; IsNullOrEmpty handles both by falling back to My Documents with a trailing
        ' backslash.
        aPosledneXml = Microsoft.Win32.Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeCsv", "")
        If String.IsNullOrEmpty(aPosledneXml) Then
            aPosledneXml = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        Dim aDialog As New FolderBrowserDialog
        aDialog.SelectedPath = aPosledneXml
        ' Cancelling the folder dialog skips the export, but the cursor is still reset below.
        If aDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            ' This variant is the only one that passes the "VE" tag to its exporter.
            Dim aExportuj = New ExportToXmlPohoda(oAplikaciaData, aDialog.SelectedPath, aTagString)
            aExportuj.SetSourceObject(aZoznam)
            aExportuj.VytvorXML()
            aExportuj.otvorTargetXml()
            aExportuj.PrelozDoCielovehoAdresare(True)
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Follows the same flow as ExportPohodaa but uses the ExportToXmlPohodaDLvp exporter, which
    ''' takes no tag.
    ''' </summary>
    Private Sub ExportPohodaaDLvp()
        Dim aZoznam As XPCollectionSun
        aZoznam = DajOznacene("Export faktúr do .XML súboru", "Exportovať", Nothing, False, False, False, False, Nothing)
        If aZoznam Is Nothing Then Exit Sub

        Dim aPosledneXml As String
        aPosledneXml = Microsoft.Win32.Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeCsv", "")
        If String.IsNullOrEmpty(aPosledneXml) Then
            aPosledneXml = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        Dim aDialog As New FolderBrowserDialog
        aDialog.SelectedPath = aPosledneXml
        If aDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            Dim aExportuj = New ExportToXmlPohodaDLvp(oAplikaciaData, aDialog.SelectedPath)
            aExportuj.SetSourceObject(aZoznam)
            aExportuj.VytvorXML()
            aExportuj.otvorTargetXml()
            aExportuj.PrelozDoCielovehoAdresare(True)
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Follows the same flow as ExportPohodaa but uses the ExportToXmlPohodaSadzby exporter.
    ''' </summary>
    Private Sub ExportPohodaSadzby()
        Dim aPosledneXml As String
        Dim aZoznam As XPCollectionSun

        aZoznam = DajOznacene("Export faktúr do .XML súboru", "Exportovať", Nothing, False, False, False, False, Nothing)
        If aZoznam Is Nothing Then Exit Sub

        aPosledneXml = Microsoft.Win32.Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeCsv", "")
        If String.IsNullOrEmpty(aPosledneXml) Then
            aPosledneXml = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        Dim aDialog As New FolderBrowserDialog
        aDialog.SelectedPath = aPosledneXml
        If aDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            Dim aExportuj = New ExportToXmlPohodaSadzby(oAplikaciaData, aDialog.SelectedPath)
            aExportuj.SetSourceObject(aZoznam)
            aExportuj.VytvorXML()
            aExportuj.otvorTargetXml()
            aExportuj.PrelozDoCielovehoAdresare(True)
        End If
        Me.Cursor = Cursors.Default

    End Sub
    Private Sub ExportPohoda()
        Dim aZoznam As XPCollectionSun = Nothing
        Dim aF As New FormVyberZGridu(oAplikaciaWin, Me.FindForm, "Export faktúr do .XML súboru pre Pohodu", "Exportovať", False, False, False, False, Nothing)
        Dim aPocetZaznamov As Integer
        Dim aString As String = ""
        Dim aDoklad1 As tDokladVE = Nothing

        ' Only Cancel aborts; any other dialog result continues with the selection type chosen in
        ' the form.
        If aF.ShowDialogSun(Me) = Windows.Forms.DialogResult.Cancel Then Exit Sub

        aPocetZaznamov = Me.GridView.GetSelectedRows.Length
        ' Type 1 loads every tDokladVE in the unit of work whose OznacX equals "X". Any other type
        ' uses the grid: for example, three selected rows give those three documents, and no
        ' selection gives only the focused row.
        Select Case CInt(aF.BLookUpEditTypVyberu.EditValue)
            Case 1
                aZoznam = New XPCollectionSun(Me.Uow, GetType(tDokladVE), CriteriaOperator.Parse("OznacX=?", "X"))
                If aZoznam.Count > 0 Then aPocetZaznamov = aZoznam.Count
            Case Else
                aZoznam = New XPCollectionSun(Me.Uow, GetType(tDokladVE), False)

                If aPocetZaznamov = 0 Then
                    aZoznam.Add(CType(GridView.GetRow(Me.GridView.FocusedRowHandle), tDokladVE))
                    aPocetZaznamov = 1
                Else
                    Dim aIndexRowSelect = Me.GridView.GetSelectedRows
                    For Each aRow In aIndexRowSelect
                        aZoznam.Add(CType(Me.GridView.GetRow(aRow), tDokladVE))
                    Next
                    aPocetZaznamov = aZoznam.Count
                End If
        End Select

        ' An empty collection stops the export with a warning before the cursor changes.
        If aZoznam.Count = 0 Then
            Info.Zakaz("Žiadne faktúry nie sú označené X")
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' An empty target path is passed here, so no folder is asked for, unlike the other export
        ' routines.
        Dim aExportuj = New ExportToXmlPohoda(oAplikaciaData, "", "VE")
        aExportuj.SetSourceObject(aZoznam)
        aExportuj.VytvorXML()
        aExportuj.otvorTargetXml()
        aExportuj.PrelozDoCielovehoAdresare(True)
        ' The confirmation is shown before the cursor is reset to default.
        Info.Oznam("Export do XML ukončený.")
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub BarButtonCSV_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonCSV.ItemClick
        ' The CSV export is called with the "povodny" argument.
        ExportCSV("povodny")
    End Sub

End Class
End Namespace
