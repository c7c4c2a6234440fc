' Shows the attachments of an XPO collection in a DevExpress PDF viewer, either one at a time or
' merged into one document for print preview. The collection is sorted by DatumPridania.
' PorCisloPrilohy holds the zero-based position that the toolbar buttons, the attachments grid
' panel and ZobrazDokument all read and move. Each attachment's Data is written to a temp file,
' passed through Subory.KonvertujNaPdf and loaded by path. Navigation does nothing until
' ZapniPreNoveSchvalovanie has supplied the collection. The zoom mode and factor are restored from
' a hidden bTextEdit on Load and saved back on later zoom changes.
Imports System.IO
Imports DevExpress.XtraBars
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class uPanelPdf
    Public Event VyberDokument(CoRobit As enumCoRobit)
    Public Property jePrezeraciMod As Boolean

    Public Event PdfZoom(e As DevExpress.XtraPdfViewer.PdfZoomChangedEventArgs)

    ''' <summary>
    ''' Hidden editor created in Load and used only to read and store the "mode;factor" zoom string
    ''' through HodnotaNacitaj and HodnotaUloz.
    ''' </summary>
    Private ZapametaneZooom As bTextEdit

    ''' <summary>
    ''' Its RefreshChildData and PridanaPriloha events steer which attachment is displayed.
    ''' </summary>
    Public WithEvents PanelGridPrilohy As uPanelGridFile

    Private Prilohy As XPCollectionSun
    ''' <summary>
    ''' Zero-based index into the sorted Prilohy, shown to the user as PorCisloPrilohy + 1.
    ''' </summary>
    Private PorCisloPrilohy As Integer = 0
    ''' <summary>
    ''' Set only at the end of Load, so zoom changes made while the stored zoom is being applied are
    ''' not written back.
    ''' </summary>
    Private uzbezi As Boolean
    ''' <summary>
    ''' Pri zapneti komponenty sa pripraví na prehliadanie súbourov v poslanom objekte.
    ''' Akceptuje rôzne formáty dokumentov a pdf dokumenty v tíchto formátoch konvertuje 
    ''' </summary>
    Public Sub ZapniPreNoveSchvalovanie(lPrilohy As XPCollectionSun, aktualnyzaznam As tPrilohaNpBase, Optional nahladTlace As Boolean = False)
        ' With no collection the viewer is emptied, and the previous Prilohy is kept.
        If lPrilohy Is Nothing Then
            Me.PdfViewer1.CloseDocument()
            Return
        End If
        Prilohy = lPrilohy

        Me.PdfFileOpenBarItem1.Visibility = BarItemVisibility.Never
        Me.BarButtonItemOtvorDokument.Visibility = BarItemVisibility.Always
        Me.BarButtonPrevDocument.Visibility = BarItemVisibility.Always
        Me.BarButtonNextDocument.Visibility = BarItemVisibility.Always
        Me.BarButtonLast.Visibility = BarItemVisibility.Always
        Me.BarButtonFirst.Visibility = BarItemVisibility.Always
        ' Ascending DatumPridania puts the newest attachment last, which the Posledny navigation
        ' and PridanaPriloha rely on.
        Dim srt As New DevExpress.Xpo.SortingCollection
        srt.Add(New DevExpress.Xpo.SortProperty("DatumPridania", DevExpress.Xpo.DB.SortingDirection.Ascending))
        Prilohy.Sorting = srt

        ' Print preview merges every attachment into one Merged.pdf and hides the per-document
        ' navigation.
        If nahladTlace Then
            Me.BarButtonFirst.Visibility = BarItemVisibility.Never
            Me.BarButtonPrevDocument.Visibility = BarItemVisibility.Never
            Me.BarButtonNextDocument.Visibility = BarItemVisibility.Never
            Me.BarButtonLast.Visibility = BarItemVisibility.Never
            Dim uow As UnitOfWorkSun = Nothing
            Try
                ' On an empty collection Prilohy(0) throws, so a warning is shown and uow stays
                ' Nothing, which skips the merge.
                uow = CType(Prilohy(0), tPrilohaNpBase).Uow
            Catch ex As Exception
                Info.Vystraha("Žiadne prílohy na zobrazenie")
            End Try
            If uow IsNot Nothing Then
                If nahladTlace Then
                    ' Releasing the file after loading lets a later preview clear the MergePdfs
                    ' folder.
                    Me.PdfViewer1.DetachStreamAfterLoadComplete = True
                    ' Clearing the folder first keeps files left by an earlier preview out of the
                    ' new merge.
                    Subory.AdresarVymazatLenObsah(uow.AplikaciaData.Cesty.TempSubDir("MergePdfs"))
                    Using p As New DevExpress.Pdf.PdfDocumentProcessor
                        Subory.AdresarKontrolaVytvor(uow.AplikaciaData.Cesty.TempSubDir("MergePdfs"), True)
                        p.CreateEmptyDocument(uow.AplikaciaData.Cesty.TempSubDir("MergePdfs") & "Merged.pdf")
                        If Prilohy.Count > 0 Then
                            For Each p1 As tPrilohaNpBase In Prilohy

                                Dim file As String = DajPdfPrilohy(p1)
                                p.AppendDocument(file)

                            Next
                        End If

                        ' Closing the processor finishes Merged.pdf before the viewer opens it by
                        ' path.
                        p.CloseDocument()
                    End Using
                    Me.PdfViewer1.DocumentFilePath = uow.AplikaciaData.Cesty.TempSubDir("MergePdfs") & "Merged.pdf"
                End If
            End If
        Else
            If aktualnyzaznam IsNot Nothing Then
                ZmenZaznam(aktualnyzaznam)
            Else
                DajPrilohu(enumCoRobit.Prvy)
            End If
        End If
        If jePrezeraciMod Then
            Me.BarButtonItemOtvorDokument.Visibility = BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Writes the attachment's Data into MergePdfs under its own name and converts it there. A
    ''' non-PDF name gets ".pdf" appended, so "zmluva.docx" becomes "zmluva.docx.pdf". Returns an
    ''' empty string for Nothing.
    ''' </summary>
    Private Function DajPdfPrilohy(priloha As tPrilohaNpBase) As String
        Dim vysl As String = String.Empty
        If priloha IsNot Nothing Then
            Dim fnf As New FileInfo(priloha.NazovSuboru)
            vysl = priloha.Uow.AplikaciaData.Cesty.TempSubDir("MergePdfs") & fnf.Name
            If fnf.Extension.ToLower <> ".pdf" Then
                vysl &= ".pdf"
            End If
            Subory.StrToFile(priloha.Data, vysl, False)
            Subory.KonvertujNaPdf(vysl, "")
        End If
        Return vysl
    End Function

    ''' <summary>
    ''' Finds the record's position by Oid with a linear scan. With three attachments and a match on
    ''' the second, PorCisloPrilohy becomes 1. If nothing matches, it ends at Prilohy.Count. The
    ''' record passed in is the one displayed.
    ''' </summary>
    Private Sub ZmenZaznam(aktualnyzaznam As tPrilohaNpBase)
        If Prilohy Is Nothing Then Return
        PorCisloPrilohy = 0
        For Each p1 As tPrilohaNpBase In Prilohy

            If p1.Oid.Equals(aktualnyzaznam.Oid) Then
                Exit For
            Else
                PorCisloPrilohy += 1
            End If

        Next

        ZobrazDokument(aktualnyzaznam)
    End Sub

    Private Sub PanelGridPrilohy_RefreshChildData() Handles PanelGridPrilohy.RefreshChildData
        ZmenZaznam(CType(PanelGridPrilohy.FocusedObject, tPrilohaNpBase))
    End Sub

    ''' <summary>
    ''' Moves the index and wraps around at both ends. With three attachments, Dalsi from index 2
    ''' goes to 3 and then resets to 0, and Predosly from 0 goes to -1 and then to 2. A null or
    ''' empty collection leaves the viewer unchanged.
    ''' </summary>
    Private Sub DajPrilohu(lenumCoRobit As enumCoRobit)
        Dim pr As tPrilohaNpBase = Nothing
        If Prilohy IsNot Nothing AndAlso Prilohy.Count > 0 Then
            Select Case lenumCoRobit
                Case enumCoRobit.Prvy
                    PorCisloPrilohy = 0
                Case enumCoRobit.Posledny
                    PorCisloPrilohy = Prilohy.Count - 1
                Case enumCoRobit.Dalsi
                    PorCisloPrilohy += 1
                    If PorCisloPrilohy >= Prilohy.Count Then
                        PorCisloPrilohy = 0
                    End If
                Case enumCoRobit.Predosly
                    PorCisloPrilohy -= 1
                    If PorCisloPrilohy <= -1 Then
                        PorCisloPrilohy = Prilohy.Count - 1
                    End If

            End Select
            pr = CType(Prilohy(PorCisloPrilohy), tPrilohaNpBase)
        End If
        If pr IsNot Nothing Then
            ZobrazDokument(pr)
        End If
    End Sub

    ''' <summary>
    ''' Caches each attachment under a temp subfolder named by its Oid, so reopening it reuses the
    ''' converted file. Nothing is shown for Nothing, and the viewer is closed instead.
    ''' </summary>
    Private Sub ZobrazDokument(priloha As tPrilohaNpBase)
        If priloha Is Nothing = False Then
            Dim farchiv = priloha.Oid.ToString, farchiv2 As String

            Dim fnf As New FileInfo(priloha.NazovSuboru)
            Dim farchivAdresar = priloha.Uow.AplikaciaData.Cesty.TempSubDir(farchiv)
            farchiv = farchivAdresar & fnf.Name
            If fnf.Extension.ToLower <> ".pdf" Then
                farchiv2 = farchiv & ".pdf"
            Else
                farchiv2 = farchiv
            End If
            ' True when the cached copy could not be replaced and a one-off temporary location is
            ' used instead.
            Dim bolBuff = False
            Dim fnf2 As New FileInfo(farchiv2)
            If fnf2.Exists Then
                ' The cached copy is stale when the record was saved after the file was last
                ' written.
                If priloha.DatumUlozenia > fnf2.LastWriteTime Then
                    'treba odstraniť zastaralý dok
                    Try
                        fnf2.Delete()
                        fnf2 = New FileInfo(farchiv2)
                    Catch ex As Exception
                        ' If deletion throws, the attachment goes to a fresh path from TempNewGuid
                        ' instead of the Oid folder.
                        farchiv = priloha.Uow.AplikaciaData.Cesty.TempNewGuid & fnf.Name
                        If fnf.Extension.ToLower <> ".pdf" Then
                            farchiv2 = farchiv & ".pdf"
                        Else
                            farchiv2 = farchiv
                        End If
                        fnf2 = New FileInfo(farchiv2)
                        bolBuff = True
                    End Try
                End If
            End If
            ' Data is written only when no PDF copy exists yet, so an up-to-date cached copy is
            ' reused as it is.
            If fnf2.Exists = False Then
                Subory.StrToFile(priloha.Data, farchiv, False)
            End If

            ' The path returned by the conversion is the one loaded into the viewer.
            farchiv = Subory.KonvertujNaPdf(farchiv, "")

            Me.PdfViewer1.NavigationPanePageVisibility = DevExpress.XtraPdfViewer.PdfNavigationPanePageVisibility.None
            DajNazovSuboru(fnf.Name, PorCisloPrilohy + 1, Prilohy.Count)
            ' Detaching the stream is turned on only for the one-off copy, and it is turned off
            ' again after loading.
            If bolBuff Then Me.PdfViewer1.DetachStreamAfterLoadComplete = True
            ' Load errors are swallowed, so a bad file leaves no message.
            Try
                Me.PdfViewer1.DocumentFilePath = farchiv
            Catch ex As Exception

            End Try
            If bolBuff Then
                Me.PdfViewer1.DetachStreamAfterLoadComplete = False
                ' The one-off copy is deleted only when fnf2 reports that it exists, and deletion
                ' errors are ignored.
                If fnf2.Exists Then
                    Try
                        fnf2.Delete()
                    Catch ex As Exception

                    End Try
                End If
            End If
        Else
            Me.PdfViewer1.CloseDocument()
        End If
    End Sub

    Private Sub BarButtonItemOtvorDokument_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOtvorDokument.ItemClick
        RaiseEvent VyberDokument(enumCoRobit.Novy)
    End Sub

    Private Sub BarButtonPrevDocument_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonPrevDocument.ItemClick

        DajPrilohu(enumCoRobit.Predosly)
    End Sub

    Private Sub BarButtonNextDocument_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonNextDocument.ItemClick
        DajPrilohu(enumCoRobit.Dalsi)
    End Sub

    Private Sub BarButtonFirst_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonFirst.ItemClick
        DajPrilohu(enumCoRobit.Prvy)
    End Sub

    Private Sub BarButtonLast_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonLast.ItemClick
        DajPrilohu(enumCoRobit.Posledny)
    End Sub
    ''' <summary>
    ''' Sets the caption and enables the navigation buttons for a 1-based position. For porCislo 1
    ''' of 3, the caption is "(1/3) - name" and First and Prev are disabled. At 3 of 3, Next and
    ''' Last are disabled. A count of 0 or 1 shows only the name and disables all four buttons.
    ''' </summary>
    Public Sub DajNazovSuboru(lnazovSuboru As String, porCislo As Integer, pocet As Integer)
        Me.BarStaticItem1.Visibility = BarItemVisibility.Always
        If pocet = 0 Or pocet = 1 Then
            Me.BarStaticItem1.Caption = String.Format("{0}", lnazovSuboru)
            Me.BarButtonPrevDocument.Enabled = False
            Me.BarButtonNextDocument.Enabled = False
            Me.BarButtonLast.Enabled = False
            Me.BarButtonFirst.Enabled = False
        Else
            Me.BarStaticItem1.Caption = String.Format("({0}/{1}) - {2}", porCislo, pocet, lnazovSuboru)
            Me.BarButtonPrevDocument.Enabled = True
            Me.BarButtonNextDocument.Enabled = True
            Me.BarButtonLast.Enabled = True
            Me.BarButtonFirst.Enabled = True
            If porCislo = pocet Then
                Me.BarButtonNextDocument.Enabled = False
                Me.BarButtonLast.Enabled = False
            End If
            If porCislo = 1 Then
                Me.BarButtonPrevDocument.Enabled = False
                Me.BarButtonFirst.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Because of the DatumPridania sort, a newly added attachment is taken to be the last item.
    ''' </summary>
    Private Sub PanelGridPrilohy_PridanaPriloha(lpriloha As tPrilohaNpBase) Handles PanelGridPrilohy.PridanaPriloha
        PorCisloPrilohy = Prilohy.Count - 1
        ZobrazDokument(lpriloha)
    End Sub

    ''' <summary>
    ''' Handles the control's own public event. Novy is passed on only when a grid panel is
    ''' attached, and other values do nothing.
    ''' </summary>
    Private Sub PdfViewer1_VyberDokumet(CoRobit As enumCoRobit) Handles Me.VyberDokument
        Select Case CoRobit
            Case enumCoRobit.Novy
                If PanelGridPrilohy IsNot Nothing Then
                    PanelGridPrilohy.pp.jo("", False, My.Resources.PDF_súbory_pdf_pdf, False)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Disposes the hidden zoom editor and drops the references to the grid panel and the
    ''' collection.
    ''' </summary>
    Private Sub uPanelPdf_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ZapametaneZooom?.Dispose()
        PanelGridPrilohy = Nothing
        Prilohy = Nothing
    End Sub

    ''' <summary>
    ''' EditValue is given "3;73" before HodnotaNacitaj, and the resulting string is then parsed as
    ''' mode;factor. The factor is cut at the first '.' and parsed with sk-SK, so "1;0,75" gives
    ''' 0.75 and "2;1.5" gives 1. The factor is set before the mode.
    ''' </summary>
    Private Sub uPanelPdf_Load(sender As Object, e As EventArgs) Handles Me.Load
        If DesignMode Then Exit Sub
        If jePrezeraciMod Then
            Me.BarButtonItemOtvorDokument.Enabled = False
        End If
        If ZapametaneZooom Is Nothing Then
            ZapametaneZooom = New bTextEdit()
            ZapametaneZooom.Parent = ParentForm
            ZapametaneZooom.Visible = False
        End If
        ZapametaneZooom.EditValue = String.Format("{0};{1}", 3, 73)
        ZapametaneZooom.HodnotaNacitaj()
        Dim hodn = CType(ZapametaneZooom.EditValue, String)
        If hodn.IsEmpty = False Then
            Dim spl = hodn.Split(";"c)
            If spl.Length > 1 Then
                If String.IsNullOrEmpty(spl(1)) = False Then
                    If spl(1).Contains(".") Then spl(1) = spl(1).Substring(0, spl(1).IndexOf("."c))
                    Me.PdfViewer1.ZoomFactor = Single.Parse(spl(1), Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                End If
                Me.PdfViewer1.ZoomMode = CType(CInt(spl(0)), DevExpress.XtraPdfViewer.PdfZoomMode)
            End If
        End If
        uzbezi = True
    End Sub

    ''' <summary>
    ''' Saves the zoom as "mode;factor", with the factor formatted by the current culture. The save
    ''' happens only once Load has finished.
    ''' </summary>
    Private Sub PdfViewer1_ZoomChanged(sender As Object, e As DevExpress.XtraPdfViewer.PdfZoomChangedEventArgs) Handles PdfViewer1.ZoomChanged
        If DesignMode Then Exit Sub
        If uzbezi Then
            ZapametaneZooom.EditValue = String.Format("{0};{1}", CInt(e.ZoomMode).ToString(), e.ZoomFactor)
            ZapametaneZooom.HodnotaUloz()
        End If

    End Sub
End Class
