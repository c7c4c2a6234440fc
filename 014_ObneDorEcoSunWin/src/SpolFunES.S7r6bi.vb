Imports System.IO
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

' Written from the callers, which were missing in every part:
' - ObneDor/SelneRix/Win/SpolFunES.3.vb VytlacDokladVE, at its end: PridajVygenerovanySuborDoPrilohDokladu(coTlac, doklad,
'   panel, path of the PDF export) -- the reader of the global setting "Vytvorené PDF pridať do príloh dokladu"
'   (GlobalOasis.VytvorenePdfPridatDoPrilohDokladu: "for issued FA and DL"), which nothing else reads.
' - SpolFunES.7.vb AutomatGenerovaniePDF, background path: Task.Run(VytlacDokladVEXprint(defVolbaTlacak, oid)) --
'   only the panel's default print choice and the document's key cross to the worker thread, so the worker makes the
'   panel and the document again on a unit of work of its own (as AutomatGenerovaniePDF_v2_Async's worker does) and
'   prints the invoice to the global PDF folder like the foreground path.
Partial Public Module SpolFunES

    ''' <summary>
    ''' After an invoice (coTlac 1) or delivery note (coTlac 2) of one document was exported to PDF into cestaPdf, and
    ''' the global setting VytvorenePdfPridatDoPrilohDokladu is on: the PDF written by that export (the newest PDF in the
    ''' folder, written within the last minute) is added to the document's attachments (an attachment of the same file
    ''' name on the document is refreshed instead of doubled). Saved on a unit of work of its own.
    ''' </summary>
    Private Sub PridajVygenerovanySuborDoPrilohDokladu(coTlac As Integer, doklad As tDokladVE, panel As uPanelGrid, cestaPdf As String)
        If String.IsNullOrEmpty(cestaPdf) OrElse doklad Is Nothing OrElse panel?.oAplikaciaData Is Nothing Then Exit Sub
        If coTlac <> 1 AndAlso coTlac <> 2 Then Exit Sub
        Dim ADE As AplikaciaDataEcosun = TryCast(panel.oAplikaciaData, AplikaciaDataEcosun)
        If ADE Is Nothing OrElse Not ADE.Nastavenia.GlobalOasis.VytvorenePdfPridatDoPrilohDokladu Then Exit Sub

        Dim cestaAdresara As String = If(Directory.Exists(cestaPdf), cestaPdf, Path.GetDirectoryName(cestaPdf))
        If String.IsNullOrEmpty(cestaAdresara) OrElse Not Directory.Exists(cestaAdresara) Then Exit Sub
        Dim adresar As New DirectoryInfo(cestaAdresara)
        Dim pdf As FileInfo = adresar.GetFiles("*.pdf").OrderByDescending(Function(f) f.LastWriteTime).FirstOrDefault()
        If pdf Is Nothing OrElse pdf.LastWriteTime < Now.AddMinutes(-1) Then Exit Sub

        Using uow As New UnitOfWorkEcoSun(ADE)
            Dim lDoklad As tDokladVE = uow.GetObjectByKey(Of tDokladVE)(doklad.Oid)
            If lDoklad Is Nothing Then Exit Sub
            Dim priloha As tPrilohaRocna = (From p In New DevExpress.Xpo.XPQuery(Of tPrilohaRocna)(uow) Where p.Doklad Is lDoklad AndAlso p.NazovSuboru = pdf.Name).FirstOrDefault()
            If priloha Is Nothing Then
                priloha = New tPrilohaRocna(uow)
                priloha.Doklad = lDoklad
                lDoklad.Prilohy.Add(priloha)
            End If
            PridajPrilohu.NaplnPrilohuZoSuboru(pdf.FullName, If(coTlac = 1, "PDF faktúry", "PDF dodacieho listu"), pdf.CreationTime, False, priloha, pdf, ADE, False, True)
        End Using
    End Sub

    ''' <summary>
    ''' Worker of AutomatGenerovaniePDF's background path: prints the invoice tDokladVE oid to PDF with the panel's
    ''' default print choice, on a panel and unit of work of its own.
    ''' </summary>
    Private Sub VytlacDokladVEXprint(defVolbaTlacak As Integer, oid As Guid)
        Dim appWin As ObneDor.Fw.Win.AplikaciaWin = ObneDor.Fw.Win.AplikaciaWin.MainForm?.AplikaciaWin
        Dim ADE As AplikaciaDataEcosun = TryCast(appWin?.AplikaciaData, AplikaciaDataEcosun)
        If ADE Is Nothing Then Exit Sub
        Using uow As New UnitOfWorkEcoSun(ADE)
            Dim panelVE As New uPanelGrid
            panelVE.oAplikaciaWin = appWin
            panelVE.oAplikaciaData = ADE
            panelVE.Uow = uow
            panelVE.NahradnyTypPreTlacak = "uPanelGridVe"
            panelVE.defVolbaTlacak = defVolbaTlacak
            panelVE.PomObjectType = GetType(tDokladVE)
            Dim faktura As tDokladVE = uow.GetObjectByKey(Of tDokladVE)(oid)
            If faktura Is Nothing Then Exit Sub
            VytlacDokladVE(1, eTlacCezKlaves.Ziadny, panelVE, faktura, ADE.Nastavenia.GlobalOasis.CestaPreGenerovaniePDF, False, False, defVolbaTlacak)
        End Using
    End Sub

End Module
