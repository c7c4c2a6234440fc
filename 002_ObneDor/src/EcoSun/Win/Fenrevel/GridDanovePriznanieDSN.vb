' Shows tDnsVykaz records in a parent grid with their Polozky in a read-only child grid, and adds
' toolbar buttons to compute, lock or unlock, and export the focused record. Every action reads
' the focused row and reloads the same record by Oid in its own unit of work. The computing and
' locking actions commit that unit of work and then refresh the grids. Load has to run first,
' because it creates the buttons. AktualizujMenu keeps the lock caption in step with the focused
' record. Export builds an XML document, validates it against a schema file, and saves either that
' XML or a PDF built from it.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridDanovePriznanieDSN
    Inherits bXtraFormEcoSun

    Private UPanelGridPolozky As uPanelGrid

    Private BarButtonItemNaplnitDodania As BarButtonItem
    Private BarButtonItemZamknut As BarButtonItem
    Private BarButtonItemExportXml As BarButtonItem
    Private BarButtonItemExportPdf As BarButtonItem

    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()
        UPanelGrid.NahradnyTypPreTlacak = GetType(GridDanovePriznanieDSN).Name
    End Sub

    ''' <summary>
    ''' RezimFormu is taken from the parameters only after the chained constructor has run
    ''' InitializeComponent, so lGridFormParametre must not be Nothing.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub Grid_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UrobNadpisRot("Daňové priznanie DSN", True)

        Dim lUow As New Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim xpLicbaColl As New Fw.Data.XPServerCollectionSourceSun(lUow, GetType(Data.tDnsVykaz))

        UPanelGrid.RokVisible = True
        UPanelGrid.DC_Postfix = "prehlad"

        ' The parent grid pages records from the server collection, and EditDanovePriznanieDSN is
        ' passed as the type of form that edits a record.
        UPanelGrid.InitAsParent(xpLicbaColl, GetType(EditDanovePriznanieDSN), Me.AplikaciaWin, False, False)

        UPanelGridPolozky = New uPanelGrid With {.Name = "UPanelGridPolozky"}
        BLayoutControl1.AddItem("Položky výkazu", UPanelGridPolozky, LayoutControlGroup1, DevExpress.XtraLayout.Utils.InsertType.Bottom)
        ' The child panel is bound to the "Polozky" collection of whatever row the parent grid has
        ' focused. VypniEdit and ZakazEdit then make it view-only.
        UPanelGridPolozky.InitAsChildPanel(UPanelGrid, "Polozky", Nothing, Me.AplikaciaWin, False, False)
        UPanelGridPolozky.VypniEdit = True
        UPanelGridPolozky.ZakazEdit = True

        BarButtonItemNaplnitDodania = New BarButtonItem(UPanelGrid.BarManagerGrid, "Nápočet výkazu")
        BarButtonItemNaplnitDodania.ImageOptions.Image = My.Resources.summary_16x16
        BarButtonItemNaplnitDodania.PaintStyle = BarItemPaintStyle.CaptionGlyph
        AddHandler BarButtonItemNaplnitDodania.ItemClick, AddressOf NaplnitDodania_ItemClick

        BarButtonItemZamknut = New BarButtonItem(UPanelGrid.BarManagerGrid, "Zamknúť výkaz")
        BarButtonItemZamknut.ImageOptions.Image = My.Resources.Resources.Lock
        BarButtonItemZamknut.PaintStyle = BarItemPaintStyle.CaptionGlyph
        AddHandler BarButtonItemZamknut.ItemClick, AddressOf Zamknut_ItemClick

        ' The bar manager is forced to build its bars here so that BarHlavny already holds its
        ' links before the two buttons are inserted at positions 5 and 6.
        UPanelGrid.BarManagerGrid.ForceInitialize()

        Dim BarButtonItemNaplnitDodaniaItem As BarItemLink = UPanelGrid.BarHlavny.ItemLinks.Insert(5, BarButtonItemNaplnitDodania)
        ' BeginGroup puts a separator before the compute button. The lock button goes at index 6,
        ' directly after it.
        BarButtonItemNaplnitDodaniaItem.BeginGroup = True
        UPanelGrid.BarHlavny.ItemLinks.Insert(6, BarButtonItemZamknut)

        BarButtonItemExportXml = New BarButtonItem(UPanelGrid.BarManagerGrid, "Exportovať priznanie DSN do XML")
        AddHandler BarButtonItemExportXml.ItemClick, AddressOf ExportXml_ItemClick
        UPanelGrid.BarSubItemFunkcieBase.AddItem(BarButtonItemExportXml)

        BarButtonItemExportPdf = New BarButtonItem(UPanelGrid.BarManagerGrid, "Exportovať priznanie DSN do PDF")
        AddHandler BarButtonItemExportPdf.ItemClick, AddressOf ExportPdf_ItemClick
        UPanelGrid.BarSubItemFunkcieBase.AddItem(BarButtonItemExportPdf)

        UPanelGrid.BarSubItemFunkcieBase.Visibility = BarItemVisibility.Always

        AktualizujMenu()
    End Sub

    Private Sub UPanelGrid_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles UPanelGrid.FocusedRowChanged
        AktualizujMenu()
    End Sub

    Private Sub AktualizujMenu()
        ' FocusedRowChanged can fire before Load has created the lock button, so this guard
        ' returns early in that case.
        If BarButtonItemZamknut Is Nothing Then Exit Sub
        Dim lini As Data.tDnsVykaz = TryCast(UPanelGrid.FocusedObject, Data.tDnsVykaz)
        ' The caption offers unlocking only when the focused record is locked. With no focused
        ' row, or with an unlocked record, it offers locking.
        BarButtonItemZamknut.Caption = If(lini IsNot Nothing AndAlso lini.Zamknuty, "Odomknúť výkaz", "Zamknúť výkaz")
    End Sub

    Private Sub NaplnitDodania_ItemClick(sender As Object, e As ItemClickEventArgs)
        Dim lini As Data.tDnsVykaz = TryCast(UPanelGrid.FocusedObject, Data.tDnsVykaz)
        If lini Is Nothing Then
            Info.Vystraha("Najprv vyberte výkaz DSN.")
            Exit Sub
        End If

        Try
            Using lUow As New Data.UnitOfWorkEcoSun(AplikaciaData)
                ' The computation runs on a copy loaded in a separate unit of work and is
                ' committed there, which leaves the grid's own object out of date.
                Dim lVykaz As Data.tDnsVykaz = lUow.GetObjectByKey(Of Data.tDnsVykaz)(lini.Oid)
                If lVykaz Is Nothing Then Throw New InvalidOperationException("Vybraný výkaz DSN sa nenašiel.")
                Data.DnsVykazVypocet.NaplnPrveDodaniaVyrobcu(lVykaz)
                lUow.CommitChanges()
            End Using

            ' Because the commit happened in another unit of work, the grid-side object's items
            ' are reloaded here and both grids are refreshed so they show the computed rows.
            lini.Polozky.Reload()
            UPanelGrid.RefreshGrid()
            UPanelGridPolozky.GridView.RefreshData()
        Catch ex As InvalidOperationException
            Info.Vystraha(ex.Message)
        Catch ex As ArgumentException
            Info.Vystraha(ex.Message)
        End Try
    End Sub

    Private Sub Zamknut_ItemClick(sender As Object, e As ItemClickEventArgs)
        Dim lini As Data.tDnsVykaz = TryCast(UPanelGrid.FocusedObject, Data.tDnsVykaz)
        If lini Is Nothing Then
            Info.Vystraha("Najprv vyberte výkaz DSN.")
            Exit Sub
        End If

        Using lUow As New Data.UnitOfWorkEcoSun(AplikaciaData)
            Dim lVykaz As Data.tDnsVykaz = lUow.GetObjectByKey(Of Data.tDnsVykaz)(lini.Oid)
            If lVykaz Is Nothing Then Throw New InvalidOperationException("Vybraný výkaz DSN sa nenašiel.")
            ' Locking requires computed results, but unlocking is always allowed. For example, an
            ' unlocked record whose VysledkyNapocitane is False gets this warning, and the Using
            ' block is left without a commit, so nothing changes.
            If Not lVykaz.Zamknuty AndAlso Not lVykaz.VysledkyNapocitane Then
                Info.Vystraha("Výkaz DSN treba pred zamknutím napočítať.")
                Exit Sub
            End If

            ' The same button toggles the flag in both directions, and AktualizujMenu afterwards
            ' flips the caption to match.
            lVykaz.Zamknuty = Not lVykaz.Zamknuty
            lUow.CommitChanges()
        End Using

        UPanelGrid.RefreshGrid()
        AktualizujMenu()
    End Sub

    Private Sub ExportXml_ItemClick(sender As Object, e As ItemClickEventArgs)
        ExportovatVykaz(False)
    End Sub

    Private Sub ExportPdf_ItemClick(sender As Object, e As ItemClickEventArgs)
        ExportovatVykaz(True)
    End Sub

    ''' <summary>
    ''' doPdf selects the output: False writes the validated XML as it is, and True fills a PDF from
    ''' it.
    ''' </summary>
    Friend Sub ExportovatVykaz(doPdf As Boolean)
        Dim lini As Data.tDnsVykaz = TryCast(UPanelGrid.FocusedObject, Data.tDnsVykaz)
        If lini Is Nothing Then
            Info.Vystraha("Najprv vyberte výkaz DSN.")
            Exit Sub
        End If

        Try
            Using lUow As New Data.UnitOfWorkEcoSun(AplikaciaData)
                Dim lVykaz As Data.tDnsVykaz = lUow.GetObjectByKey(Of Data.tDnsVykaz)(lini.Oid)
                If lVykaz Is Nothing Then Throw New InvalidOperationException("Vybraný výkaz DSN sa nenašiel.")
                ' Export refuses any record whose results have not been computed, whether or not
                ' it has been filed.
                If Not lVykaz.VysledkyNapocitane Then Throw New InvalidOperationException("Výkaz ešte nebol napočítaný.")

                ' A DatumPodania equal to Nothing means the record has not been filed yet. Only
                ' then are producer returns checked and OverAktualnostDodani called; records that
                ' have been filed are exported as they are stored.
                If lVykaz.DatumPodania = Nothing Then
                    If Data.DnsVykazVypocet.MaVratkyVyrobcu(lVykaz) Then Throw New InvalidOperationException("V období sú dobropisy DSN. Opravy po vratkách zatiaľ nie sú spracované; výstup nemožno bezpečne vytvoriť.")
                    Data.DnsVykazVypocet.OverAktualnostDodani(lVykaz)
                End If

                Dim lXml = Data.DnsVykazXml.VytvorDokument(lVykaz)

                Dim lSchema As String = System.IO.Path.Combine(AplikaciaData.Cesty.DefaultDir(Fw.Base.Cesty.eTypDefault.PolozkyTDG_vstupne_zostavy, Fw.Base.EnumDefDir.Password), "dpsnn_2025.xsd")
                ' The document is validated before any save dialog opens, so a failure here stops
                ' the export before anything is written to disk.
                Data.DnsVykazXml.OverSchemu(lXml, lSchema)

                Dim lTyp As String = If(doPdf, "pdf", "xml")

                Using lSaveFileDialog As New SaveFileDialog
                    lSaveFileDialog.Filter = If(doPdf, "PDF súbor (*.pdf)|*.pdf", "XML súbor (*.xml)|*.xml")
                    lSaveFileDialog.DefaultExt = lTyp
                    lSaveFileDialog.AddExtension = True
                    ' Mesiac is padded to two digits, so month 3 gives a suggested name of the
                    ' form DSN_<Rok>_03.xml or .pdf.
                    lSaveFileDialog.FileName = String.Format("DSN_{0}_{1:00}.{2}", lVykaz.Rok, lVykaz.Mesiac, lTyp)

                    ' If the dialog is cancelled nothing is written. The unit of work is never
                    ' committed in this method, so exporting changes no data.
                    If lSaveFileDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                        If doPdf Then
                            Dim lPdfGrafickaSablona As String = System.IO.Path.Combine(AplikaciaData.Cesty.DefaultDir(Fw.Base.Cesty.eTypDefault.NmvsTlacovePacky, Fw.Base.EnumDefDir.Password), "DPSNN-25-print-edit-save.pdf")
                            ' The PDF is built from the same validated XML document together with
                            ' a template file taken from another default directory.
                            DnsVykazPdf.VytvorPdf(lXml, lPdfGrafickaSablona, lSaveFileDialog.FileName)
                        Else
                            lXml.Save(lSaveFileDialog.FileName)
                        End If
                    End If
                End Using
            End Using
        Catch ex As InvalidOperationException
            Info.Vystraha(ex.Message)
        Catch ex As ArgumentException
            Info.Vystraha(ex.Message)
        Catch ex As System.IO.IOException
            Info.Vystraha(ex.Message)
        End Try
    End Sub

End Class

End Namespace
