' Sends a record (document, received e-invoice, request, supplier contract or organization) into
' the approval workflow, represented by a tWfs linked to the record by OidZdroj. The shared entry
' points create a WfsHelper for each record. The helper opens its own unit of work and looks up
' any existing workflow for the record. If a new workflow is needed, VytvoritSchvalovanie gathers
' attachment files from a print export, from existing PDFs or from an e-invoice preview, creates
' and fills the tWfs, commits it, and then marks the record as sent. Afterwards the caller either
' generates the first step (RALRAREX mode), opens the edit dialog, or starts the approval. The
' helper's unit of work is released on Dispose.
Option Compare Text

Imports ObneDor.EcoSun.Win
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.SelneRix.Win
    ''' <summary>
    ''' Each instance binds one record to its workflow and owns a separate unit of work. Workflow
    ''' changes are committed in that unit of work, while the record's state change is committed in
    ''' the record's own unit of work (Zaznam.Uow).
    ''' </summary>
    Public Class WfsHelper
        Implements IDisposable

        Private oAplikaciaWin As AplikaciaWin
        ''' <summary>
        ''' Nothing until the constructor finds a workflow for the record or VytvoritSchvalovanie
        ''' creates one. It is also reset to Nothing when a rejected workflow is detached for
        ''' resending.
        ''' </summary>
        Private Wfs As tWfs
        Private Uow As UnitOfWorkSelneRix
        ''' <summary>
        ''' Stays Nothing when the helper is built through the supplier constructor.
        ''' VytvoritSchvalovanie checks this when it chooses the print type name.
        ''' </summary>
        Private Panel As uPanelGrid
        Private Zaznam As XPObjectObneDor
        ''' <summary>
        ''' Print choice handed to the print dialog. The value -1 makes VytvoritSchvalovanie reuse
        ''' the record's PDF attachments instead of printing (see UpravCisloTlace).
        ''' </summary>
        Private VolbaTlace As Integer

        Public ReadOnly Property ADE As AplikaciaDataSelnerix
            Get
                Return oAplikaciaWin.AplikaciaData
            End Get
        End Property

        ''' <summary>
        ''' Opens a fresh unit of work on the panel's application data and loads the workflow whose
        ''' OidZdroj equals the record's Oid. The workflow therefore lives in this helper's unit of
        ''' work, not in the record's.
        ''' </summary>
        Public Sub New(ByVal lPanel As uPanelGrid, ByVal lVolbaTlace As Integer, ByVal lZaznam As XPObjectObneDor)
            VolbaTlace = lVolbaTlace
            Panel = lPanel
            oAplikaciaWin = lPanel.oAplikaciaWin
            Uow = New UnitOfWorkSelneRix(oAplikaciaWin.AplikaciaData)
            Zaznam = lZaznam
            Wfs = Uow.FindObject(Of tWfs)(CriteriaOperator.Parse($"{NameOf(tWfs.OidZdroj)} = ?", Zaznam.Oid))
        End Sub

        ''' <summary>
        ''' Same lookup as the panel constructor, but Panel stays Nothing. VytvoritSchvalovanie
        ''' copes with that only when the record is exactly a tOrganizacia.
        ''' </summary>
        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lDodavatel As tOrganizacia, ByVal lVolbaTlace As Integer)
            VolbaTlace = lVolbaTlace
            oAplikaciaWin = lAplikaciaWin
            Uow = New UnitOfWorkSelneRix(lAplikaciaWin.AplikaciaData)
            Zaznam = lDodavatel
            Wfs = Uow.FindObject(Of tWfs)(CriteriaOperator.Parse($"{NameOf(tWfs.OidZdroj)} = ?", Zaznam.Oid))
        End Sub

        ''' <summary>
        ''' Returns at once when the global approval-module setting is off. Without an explicit
        ''' list, the records come from the panel's selection for the given range. Each record gets
        ''' its print number adjusted and is passed to the single-record overload, so every record
        ''' has its own helper and unit of work.
        ''' </summary>
        Public Shared Sub PoslatNaSchvalenie(ByVal Panel As uPanelGrid, ByVal CisloTlace As Integer, ByVal Rozsah As eTypVyberu, ByVal ZobrazitWfsFormular As Boolean, Optional zoznam As List(Of XPObjectObneDor) = Nothing, Optional def As Guid = Nothing)
            If Not CType(Panel.Uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.ProModulySchvalovanie Then Exit Sub

            Dim listOznacene As List(Of XPObjectObneDor)
            If zoznam Is Nothing Then
                listOznacene = Panel.DajOznacene(Rozsah, Nothing).Cast(Of XPObjectObneDor).ToList
            Else
                listOznacene = zoznam
            End If

            For Each oznacenyZaznam In listOznacene
                PoslatNaSchvalenie(Panel, oznacenyZaznam, UpravCisloTlace(oznacenyZaznam, CisloTlace), ZobrazitWfsFormular, def)
            Next
        End Sub

        Public Shared Sub PoslatNaSchvalenie(ByVal Panel As uPanelGrid, ByVal lZaznam As XPObjectObneDor, ByVal CisloTlace As Integer, ByVal ZobrazitWfsFormular As Boolean, Optional def As Guid = Nothing)
            If lZaznam Is Nothing Then
                Exit Sub
            End If

            ' This overload can be called directly, without the module check done by the list
            ' overload. Here only e-invoices are stopped when the setting is off; other record
            ' types go on.
            If TypeOf lZaznam Is tEfakturaPrijata AndAlso Not CType(Panel.Uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.ProModulySchvalovanie Then
                Exit Sub 'nema zapnute schvalovanie, menej kodu je lepsie aj rychlejsie
            End If
            Using SchvalovanieHelper As New WfsHelper(Panel, CisloTlace, lZaznam)
                Dim bolJuzPoslane As Boolean = False
                ' The record must implement iSchvalovanie. Because Or evaluates both operands, the
                ' cast runs even when no workflow was found. A new workflow is created when none
                ' exists or when the record's state is back to Nastaveny.
                If SchvalovanieHelper.Wfs Is Nothing Or CType(lZaznam, iSchvalovanie).StavSchvalenia = eWfsStavZaznamu.Nastaveny Then
                    'doklad neprosel schvalenim, posleme dok na schvalenie
                    SchvalovanieHelper.VytvoritSchvalovanie(True, def)
                Else
                    ' An existing workflow counts as already sent, which later keeps the automatic
                    ' start from running when no dialog is shown.
                    bolJuzPoslane = True
                    Dim wfsStav As eWfsStav = SchvalovanieHelper.Wfs.Stav
                    ' Only a rejected workflow outside RALRAREX mode offers a resend. Any other
                    ' state keeps the existing workflow untouched.
                    If wfsStav = eWfsStav.Zamietnuté And Not SchvalovanieHelper.ADE.SpolocneAppData.RALRAREX Then
                        'pri dokladoch prichadzajucich z FENREVEL bude schvalovanie resetovane (zreto nove schvalovanie) v ADEO (lenoch)
                        If (Info.Yn("Doklad bol zamietnutý. Chcete ho poslať znova na schválenie?")) Then
                            'pretoze doklad bol zamietnuty - netreba povazovat vazbu na wfs. Pri dalsom poslani na schvalenie sa vytvori novy.
                            SchvalovanieHelper.Wfs.OidZdroj = Nothing
                            ' The detach is committed before the new workflow is created, so the
                            ' old tWfs no longer matches the record's Oid in later lookups.
                            SchvalovanieHelper.Wfs.Uow.CommitChanges()
                            SchvalovanieHelper.Wfs = Nothing
                            ' Clearing the flag lets the new workflow start automatically below
                            ' when no dialog was requested.
                            bolJuzPoslane = False
                            SchvalovanieHelper.VytvoritSchvalovanie(True, def)
                        End If
                    End If
                End If
                ' In RALRAREX mode, with a definition, no dialog is shown and nothing is started. The
                ' first step is generated only when no steps exist yet.
                If SchvalovanieHelper.ADE.SpolocneAppData.RALRAREX AndAlso SchvalovanieHelper.Wfs IsNot Nothing AndAlso SchvalovanieHelper.Wfs.Definicia IsNot Nothing Then
                    If SchvalovanieHelper.Wfs.Kroky.Count = 0 Then
                        SchvalovanieHelper.Wfs.GenerujKrok(0, Nothing)
                        ' Committed at once because the helper's unit of work is disposed at End
                        ' Using, and uncommitted changes would be lost there.
                        SchvalovanieHelper.Wfs.Uow.CommitChanges()
                    End If
                Else
                    ' If the user declined the resend, Wfs still holds the rejected workflow and
                    ' the dialog opens on it. If VytvoritSchvalovanie created nothing because
                    ' there were no files, Wfs can be Nothing, and OtvorSchvalovanie then just
                    ' returns.
                    If ZobrazitWfsFormular Then
                        SchvalovanieHelper.OtvorSchvalovanie(EditMod.Schvalovanie) 'vzdy ak ju mam zobrazujem editacne okno
                    ElseIf Not bolJuzPoslane Then
                        'pri otvoreni panelu sa odosiela zn. jedna, v tychto pripadoch nespustam schvalovanie
                        SchvalovanieHelper.ZacatSchvalovanie()
                    End If
                End If
            End Using
        End Sub

        ''' <summary>
        ''' For a tDokladPE that already carries a PDF attachment, the print number becomes -1, so
        ''' VytvoritSchvalovanie reuses those PDFs instead of printing. Example: an attachment with
        ''' Pripona ".PDF" lowercases to ".pdf", giving -1. A record with only ".jpg" attachments
        ''' keeps the caller's number.
        ''' </summary>
        Private Shared Function UpravCisloTlace(ByVal lZaznam As XPObjectObneDor, cisloTlace As Integer) As Integer
            If TypeOf lZaznam Is tDokladPE Then
                Dim prilohy As IEnumerable(Of tPrilohaRocna) = CType(lZaznam, tDokladFS).Prilohy.Cast(Of tPrilohaRocna)
                If prilohy.Any(Function(x) x.Pripona.ToLower = ".pdf") Then
                    cisloTlace = -1
                End If
            End If
            Return cisloTlace
        End Function

        ''' <summary>
        ''' Starts the workflow already held in Wfs and saves it whatever the start returned. The
        ''' start's result is passed back to the caller.
        ''' </summary>
        Public Function ZacatSchvalovanie() As Boolean
            Dim ok = Wfs.ZacatSchvalovanie()
            Wfs.SaveAndCommit()
            Return ok
        End Function

        ''' <summary>
        ''' Unlike the record path, an existing workflow is reused as it is, with no question about
        ''' rejection. The helper is disposed explicitly at the end rather than through Using.
        ''' </summary>
        Public Shared Sub PoslatDodavatelaNaSchvalenie(ByVal lAplikaciaWin As AplikaciaWin, ByVal lDodavatel As tOrganizacia, ByVal CisloTlace As Integer)
            If lDodavatel Is Nothing Then
                Exit Sub
            End If

            Dim SchvalovanieHelper As New WfsHelper(lAplikaciaWin, lDodavatel, CisloTlace)

            If SchvalovanieHelper.Wfs Is Nothing Then
                SchvalovanieHelper.VytvoritSchvalovanie(True)
            End If

            ' Same RALRAREX rule as in PoslatNaSchvalenie: with a definition, only the first step
            ' is generated, and only when the workflow has no steps yet.
            If SchvalovanieHelper.oAplikaciaWin.AplikaciaData.SpolocneAppData.RALRAREX AndAlso SchvalovanieHelper.Wfs IsNot Nothing AndAlso SchvalovanieHelper.Wfs.Definicia IsNot Nothing Then
                If SchvalovanieHelper.Wfs.Kroky.Count = 0 Then
                    SchvalovanieHelper.Wfs.GenerujKrok(0, Nothing)
                    SchvalovanieHelper.Wfs.Uow.CommitChanges()
                End If
            Else
                ' Opens the dialog in the default Schvalovanie mode.
                SchvalovanieHelper.OtvorSchvalovanie()
            End If

            SchvalovanieHelper.Dispose()
        End Sub

        ''' <summary>
        ''' Collects attachment files first. Only when at least one file exists does it create a
        ''' tWfs in the helper's unit of work, fill it, commit it, and mark the record as sent. With
        ''' no files nothing is created and Wfs is left as it was. NoveParametrePreTlac decides
        ''' whether the print run hands its exported files back.
        ''' </summary>
        Public Sub VytvoritSchvalovanie(NoveParametrePreTlac As Boolean, Optional ByVal def As Guid = Nothing)
            If TypeOf Zaznam Is tEfakturaPrijata AndAlso Not ADE.Nastavenia.Global.ProModulySchvalovanie Then
                Exit Sub 'nema zapnute schvalovanie, menej kodu je lepsie aj rychlejsie
            End If

            Dim Panel As uPanelGrid = Nothing
            ' A temporary panel sharing this helper's unit of work is given to the print dialog.
            ' It carries the type name of the original panel, or of uPanelGridOrganizacia for a
            ' supplier that has no panel, in NahradnyTypPreTlacak.
            Panel = New uPanelGrid
            Panel.oAplikaciaWin = oAplikaciaWin
            Panel.Uow = Uow
            ' Without a panel, only a record of exactly type tOrganizacia is handled here. Every
            ' other case reads Me.Panel.GetType and needs a panel.
            If Me.Panel Is Nothing AndAlso Zaznam.GetType Is GetType(tOrganizacia) Then
                Panel.NahradnyTypPreTlacak = GetType(uPanelGridOrganizacia).Name
            Else
                Panel.NahradnyTypPreTlacak = Me.Panel.GetType.Name
            End If
            Panel.defVolbaTlacak = VolbaTlace
            Panel.PomObjectType = Zaznam.GetType

            Dim ListExportovanychSuborov As List(Of ExportTlacObj)
            Dim prilohy As New List(Of FileInfo)

            If TypeOf Zaznam Is tEfakturaPrijata Then
                Dim e = DirectCast(Zaznam, tEfakturaPrijata)
                Peppol.DajXmlObsahPrijatejEfaktury(e) 'pri prvom otvoreni sa prepise hodnota -> ulozi do rt.
                ' Single requires exactly one XML attachment. It matches on Pripona with or
                ' without a leading dot, or on the file name's extension. Example: Pripona " .XML"
                ' trims to ".XML", then to "XML", and matches. Zero or two XML attachments throw.
                Dim prilohaEfakturaXml As tPrilohaRocna = e.Prilohy.Cast(Of tPrilohaRocna).Single(Function(p) String.Equals((If(p.Pripona, String.Empty)).Trim.TrimStart("."c), "xml", StringComparison.OrdinalIgnoreCase) OrElse String.Equals(Path.GetExtension(p.NazovSuboru), ".xml", StringComparison.OrdinalIgnoreCase))
                Dim pdfNahladHtmlSubor = EFakturaNahlad.VytvorHtmlNahlad(ADE, prilohaEfakturaXml)
                ' The HTML preview is turned into a PDF at the same path with a .pdf extension,
                ' using the DevExpress rich-edit server. Both that PDF and the invoice XML itself
                ' become attachments.
                Dim pdfNahladPdfSubor = Path.ChangeExtension(pdfNahladHtmlSubor, ".pdf")
                Using document As New DevExpress.XtraRichEdit.RichEditDocumentServer()
                    document.LoadDocument(pdfNahladHtmlSubor, DevExpress.XtraRichEdit.DocumentFormat.Html)
                    document.ExportToPdf(pdfNahladPdfSubor)
                End Using
                prilohy.Add(New FileInfo(pdfNahladPdfSubor))
                prilohy.Add(prilohaEfakturaXml.UlozSuborDoTemp)

            Else
                If VolbaTlace = -1 Then
                    ' The record's PDF attachments are copied to temp. The collection is read
                    ' through the member named "Prilohy", so the record must expose it as an
                    ' XPCollectionSun. These files are checked for existence later, in the
                    ' attachment loop.
                    prilohy = CType(Zaznam.GetMemberValue("Prilohy"), XPCollectionSun).Cast(Of tPrilohaNpBase).Where(Function(p) p.Pripona.ToLower = ".pdf").Select(Function(p) p).ToList().Select(Function(p) p.UlozSuborDoTemp).ToList()
                Else
                    ' The print run hands back the exported files through its parameter object.
                    ' Only files that exist on disk afterwards are kept.
                    ListExportovanychSuborov = VygenerujPrilohu(Me.VolbaTlace, Panel, Zaznam, NoveParametrePreTlac)
                    For Each ExpObj In ListExportovanychSuborov
                        For Each subor In ExpObj.Subory
                            If subor.Exists Then
                                prilohy.Add(subor)
                            End If
                        Next
                    Next
                End If
            End If

            ' Requests add their own attachments on top of the generated ones when the global
            ' setting for passing request attachments along the process is on.
            If TypeOf Zaznam Is tZiadanka AndAlso Me.ADE.Nastavenia.Global.ZiadankyPrilohyKopirovatProcesomDalej Then
                Dim ziadanka As tZiadanka = Zaznam
                For Each priloha As tPriloha In ziadanka.Prilohy
                    Dim sPriloha As FileInfo = priloha.UlozSuborDoTemp
                    If sPriloha.Exists Then
                        prilohy.Add(sPriloha)
                    End If
                Next
            End If

            ' No files means no workflow: the record stays unsent and Wfs keeps its previous
            ' value.
            If prilohy.Count > 0 Then
                Wfs = New tWfs(Uow)
                Wfs.OidZdroj = Zaznam.Oid
                Wfs.Tabulka = Zaznam.GetType.ToString
                Wfs.RokZdroja = Zaznam.oAplikaciaData.ROT.AppRok.Rok
                ' Only for an organization record are its organization, the workflow type of the
                ' Organizácie agenda and the unverified state set here. Other record kinds get
                ' type and organization in NastavDalsieUdajePreWfs.
                If Zaznam.GetType() Is GetType(tOrganizacia) Then
                    Wfs.Organizacia = Uow.FindObjectByOid(Of tOrganizacia)(Zaznam.Oid, False)
                    Wfs.Typ = Uow.FindObject(Of tWfsTyp)(CriteriaOperator.Parse($"{NameOf(tWfsTyp.Agenda)} = ?", eWfsAgenda.Organizácie))
                    Wfs.StavOverenia = eWfsStavOverenia.Neoverena
                End If
                ' Default description. DajPopis starts from this value and replaces it only for
                ' the record kinds it knows.
                Wfs.Popis = String.Format("{0} - {1}", Zaznam.NazovTabulky(eTypSlova.Normalne), Zaznam.LogString)
                Dim nastaveniaGlobal = CType(Uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global
                ' The own organization must be configured and loadable in this unit of work.
                ' Otherwise an exception with the show-as-warning prefix stops creation before
                ' anything is committed.
                If nastaveniaGlobal.VlastnaOrganizacia Is Nothing Then
                    Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & "V nastaveniach nie je vyplnená vlastná organizácia – nie je možné spustiť schvaľovanie.")
                End If
                Dim schvalujeMojuOrganizaciu As tOrganizacia = Uow.FindObjectByOid(Of tOrganizacia)(nastaveniaGlobal.VlastnaOrganizacia.Oid, False)
                If schvalujeMojuOrganizaciu Is Nothing Then
                    Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & "Vlastnú organizáciu sa nepodarilo načítať – nie je možné spustiť schvaľovanie.")
                End If
                ' At this point Wfs.Typ is set only for organizations. The definition for that
                ' agenda is looked up, and its approving organization is overwritten with the own
                ' organization when it differs. That change is committed together with the
                ' workflow.
                If Wfs.Typ IsNot Nothing Then
                    Wfs.Definicia = Uow.FindObject(Of tWfsDefinicia)(CriteriaOperator.Parse($"{NameOf(tWfsDefinicia.Typ)}.{NameOf(tWfsTyp.Agenda)} = ?", Wfs.Typ.Agenda))
                    If Wfs.Definicia IsNot Nothing AndAlso (Wfs.Definicia.SchvalujeOrganizacia Is Nothing OrElse Wfs.Definicia.SchvalujeOrganizacia.Oid <> schvalujeMojuOrganizaciu.Oid) Then
                        Wfs.Definicia.SchvalujeOrganizacia = schvalujeMojuOrganizaciu
                    End If
                End If
                Wfs.SchvalujeOrganizacia = schvalujeMojuOrganizaciu
                ' A definition Oid from the caller overrides any definition found above.
                ' NastavDalsieUdajePreWfs then skips its amount-based lookup, except in the
                ' request branch, which always sets its own definition.
                If def.IsNotEmpty Then
                    Wfs.Definicia = Uow.FindObject(Of tWfsDefinicia)(CriteriaOperator.Parse($"Oid = ?", def))
                End If
                For Each pr In prilohy
                    If pr.Exists Then
                        Dim PrilohaNova = DajNovuPrilohu(pr, Uow)
                        Wfs.Prilohy.Add(PrilohaNova)
                    End If
                Next
                ' Runs before the commit. Any exception it throws leaves the new tWfs uncommitted
                ' and the record's state unchanged.
                NastavDalsieUdajePreWfs()
                Uow.CommitChanges()
                ' The sent state is committed in the record's own unit of work, with the record's
                ' application logic switched off for just that commit.
                CType(Zaznam, iSchvalovanie).StavSchvalenia = eWfsStavZaznamu.PosleNaSchvalenie
                Zaznam.AplikacnaLogikaVypnuta = True
                Zaznam.Uow.CommitChanges()
                Zaznam.AplikacnaLogikaVypnuta = False
            End If
        End Sub

        ''' <summary>
        ''' Copies a file into a new tPriloha in the given unit of work, keeping its bytes, hash,
        ''' size and timestamps. The file name is cut to the column's maximum size: with a limit of
        ''' 50, a 60-character name keeps its first 50 characters. The extension is also stored
        ''' separately in Pripona.
        ''' </summary>
        Private Function DajNovuPrilohu(ByVal fInfo As FileInfo, uow As UnitOfWorkSelneRix) As tPriloha
            Dim nPriloha As New tPriloha(uow)
            nPriloha.DatumOriginalu = Now
            nPriloha.NazovSuboru = Left(fInfo.Name, uow.AplikaciaDataSelneRix.GetMaxPropertySize(GetType(tPriloha), NameOf(tPriloha.NazovSuboru), False))
            nPriloha.Pripona = fInfo.Extension
            nPriloha.DatumPridania = Now
            nPriloha.DatumUlozenia = fInfo.LastWriteTime
            nPriloha.PovodnaCesta = "Generované"
            nPriloha.Velkost = fInfo.Length
            nPriloha.HashCode = Subory.Hash(fInfo.FullName)
            nPriloha.Data = Subory.FileToByte(fInfo.FullName)
            Return nPriloha
        End Function

        ''' <summary>
        ''' With new parameters, the print runs as a PDF export without e-mail and with parameters
        ''' supplied from outside. The exported files are then read back from the parameter object.
        ''' Without new parameters, nothing is returned.
        ''' </summary>
        Private Function VygenerujPrilohu(kohoRozbalit As Integer, ByVal Panel As uPanelGrid, ByVal XpoObjekt As XPObjectObneDor, ByVal NoveParametrePreTlac As Boolean) As List(Of ExportTlacObj)
            Dim parametre As paramPreTlacak = Nothing
            If NoveParametrePreTlac Then
                parametre = New paramPreTlacak
                parametre.coRobit = eTypCoTlacak.NovyTypParametra
                parametre.ObjectKonkretnejTlace = XpoObjekt
                parametre.oTypExportuRpt = New TypExportuRpt
                parametre.oTypExportuRpt.TypExportTo = TypExportuRpt.eTypExportType.pdf
                parametre.oTypExportuRpt.SendEmail = False
                parametre.oTypExportuRpt.ParametrezVonka = True
            End If
            ' For issued documents, the report number is resolved from the document type's Report2
            ' setting and the requested number.
            If TypeOf XpoObjekt Is tDokladVE Then
                kohoRozbalit = SpolFunES.DajCisloReportu(CType(XpoObjekt, tDokladVE).Typ.Report2, kohoRozbalit, parametre)
            End If
            oAplikaciaWin.VolajTlacak(Panel, kohoRozbalit, parametre)
            If parametre IsNot Nothing Then
                Return parametre.ListExportovanychSuborov
            End If
            Return Nothing
        End Function

        ''' <summary>
        ''' Shows the workflow edit dialog modally. DajEDP points the dialog at the helper's unit of
        ''' work with Commit set. Nothing is shown when no workflow exists.
        ''' </summary>
        Friend Sub OtvorSchvalovanie(Optional pEditMod As EditMod = EditMod.Schvalovanie)
            If Wfs Is Nothing Then
                Exit Sub
            End If
            Dim WfsSpravaRocnikov As New EditWfs(DajEDP(pEditMod))
            WfsSpravaRocnikov.ShowDialog()
        End Sub

        ''' <summary>
        ''' View-only entry: uses print number 0 and the Pouzivatel edit mode, and never creates a
        ''' workflow.
        ''' </summary>
        Public Shared Sub ZobrazSchvalovanie(ByVal panel As uPanelGrid, ByVal Zaznam As XPObjectObneDor)
            If Zaznam Is Nothing Then Exit Sub
            Using WfsHelper As New WfsHelper(panel, 0, Zaznam)
                WfsHelper.OtvorSchvalovanie(EditMod.Pouzivatel)
            End Using
        End Sub

        ''' <summary>
        ''' Fills date, due date, number, description, year, amount, organization and type for each
        ''' record kind, and picks a definition. The checks are ordered so that the one that fails
        ''' names the missing piece.
        ''' </summary>
        Private Sub NastavDalsieUdajePreWfs()

            If TypeOf Zaznam Is tDoklad Then

                Dim doklad As tDoklad = Zaznam
                If doklad.Organizacia Is Nothing Then
                    Throw New Exception(Fw.Data.GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & "Doklad nemá vyplnenú organizáciu – nie je možné ho poslať na schvaľovanie.")
                End If
                ' The document's organization is reloaded by Oid into the helper's unit of work
                ' before being stored on the workflow.
                Wfs.Organizacia = Uow.GetObjectByOid(Of tOrganizacia)(doklad.Organizacia)

                If Wfs.Organizacia Is Nothing Then
                    Throw New Exception(Fw.Data.GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & "Doklad má organizáciu, ktorú sa nepodarilo načítať – nie je možné ho poslať na schvaľovanie.")
                End If

                Wfs.Datum = doklad.Datum
                Wfs.Splatnost = DajSplatnost(doklad)
                Wfs.CisloDokladu = DajCislo(doklad)
                Wfs.Popis = DajPopis(doklad)
                Wfs.Rok = doklad.Datum.Year
                Wfs.Suma = doklad.Celkom
                ' The type must be set before the definition lookup, because the query matches on
                ' it.
                Wfs.Typ = DajWfsTyp(doklad)

                If Wfs.Definicia Is Nothing Then
                    ' Takes the valid definition of this type with the highest NadSumu not above
                    ' the amount. Example: thresholds 0, 1000 and 5000 with Suma 3200 leave 0 and
                    ' 1000, so 1000 is chosen. Suma 500 gives 0. With every threshold above the
                    ' amount nothing is found, and the next line throws.
                    Wfs.Definicia = Wfs.Uow.Query(Of tWfsDefinicia).Where(Function(d) d.Typ Is Me.Wfs.Typ AndAlso d.Neplatna = False AndAlso d.NadSumu <= Me.Wfs.Suma).OrderBy(Function(d) d.NadSumu).LastOrDefault()
                End If
                If Wfs.Definicia Is Nothing Then Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & String.Format("Pre typ schvaľovania '{0}' neexistuje žiadna aktívna definícia/schéma (tWfsDefinicia).", Wfs.Typ.Nazov))

            ElseIf TypeOf Zaznam Is tEfakturaPrijata Then
                Dim e = CType(Zaznam, tEfakturaPrijata)
                Dim xmlUdaje = tEfakturaPrijata.DajXmlUdaje(Peppol.DajXmlObsahPrijatejEfaktury(e)) 'ak je jebnuty XML (v priestore LZ) robi SupplierName=Undefined, takze vyuzijem XmlUdaje
                ' Falls back to the receipt date when the XML carries no issue date.
                Wfs.Datum = If(xmlUdaje.DatumVystavenia = Nothing, e.DatumPrijatia, xmlUdaje.DatumVystavenia)
                Wfs.Splatnost = xmlUdaje.DatumSplatnosti
                ' Each If takes the XML value unless it is Nothing, and otherwise uses the
                ' e-invoice's own field.
                Wfs.CisloDokladu = If(xmlUdaje.CisloDokladu, e.CisloDokladu)
                Wfs.Popis = Left($"Prijatá eFaktúra {Wfs.CisloDokladu}, {(If(xmlUdaje.NazovOrganizacie, e.NazovOrganizacie))}", ADE.GetMaxPropertySize(GetType(tWfs), NameOf(tWfs.Popis), False))
                Wfs.Rok = Wfs.Datum.Year
                Wfs.Suma = If(xmlUdaje.CelkovaSumaSDPH, e.CelkovaSumaSDPH)
                Wfs.Organizacia = (New Peppol(New Peppol.PeppolParams With {.ADE = ADE}, Nothing)).DajDodavatelaPrijatejEfaktury(e, Wfs.Uow)
                Wfs.Typ = DajWfsTyp(e)
                ' Checked only when a definition was preset by the caller's Oid: it must belong to
                ' the e-invoice's agenda.
                If Wfs.Definicia IsNot Nothing AndAlso (Wfs.Definicia.Typ Is Nothing OrElse Not (Wfs.Definicia.Typ.Agenda = e.Agenda)) Then Throw New Exception(Fw.Data.GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & "Vybraná schéma schvaľovania nie je určená pre agendu eFaktúry došlé.")
                If Wfs.Definicia Is Nothing Then
                    Wfs.Definicia = Wfs.Uow.Query(Of tWfsDefinicia).Where(Function(d) d.Typ Is Me.Wfs.Typ AndAlso d.Neplatna = False AndAlso d.NadSumu <= Me.Wfs.Suma).OrderBy(Function(d) d.NadSumu).LastOrDefault()
                End If
                If Wfs.Definicia Is Nothing Then Throw New Exception(Fw.Data.GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & String.Format("Pre typ schvaľovania '{0}' neexistuje žiadna aktívna definícia/schéma (tWfsDefinicia).", Wfs.Typ.Nazov))

            ElseIf TypeOf Zaznam Is tZiadanka Then

                Dim ziadanka As tZiadanka = Zaznam
                Wfs.Datum = ziadanka.Datum
                Wfs.CisloDokladu = DajCislo(ziadanka)
                Wfs.Popis = DajPopis(ziadanka)

                'ak nie je nakonfigurovany typ zaziadanky -> definicia -> kroky tak explicitne hodim oznam ze zaznam nema plne vyplnene parametre
                Dim vyhodOznam = Sub(sprava As String) Throw New Exception(Fw.Data.GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & sprava)
                If ziadanka.Typ Is Nothing Then vyhodOznam("Nie je možné spustiť schvaľovanie keď žiadanka nemá vyplený typ žiadanky")
                If ziadanka.Typ.Definicia Is Nothing Then vyhodOznam("Nie je možné spustiť schvaľovanie keď žiadanka nemá na type žiadanky vyplnenú definíciu/schému schvaľovania")
                If ziadanka.Typ.Definicia.Typ Is Nothing Then vyhodOznam("Nie je možné spustiť schvaľovanie keď žiadanka nemá na definícii/schéme schvaľovania vyplnený typ (pozor - nie typ žiadanky ale typ definície)")
                ' Kroky?.Count = 0 evaluates to Nothing, and so to False, when Kroky is Nothing.
                ' Only an existing but empty step list is rejected here.
                If ziadanka.Typ.Definicia.Kroky?.Count = 0 Then vyhodOznam("Nie je možné spustiť schvaľovanie keď žiadanka nemá na definícii/schéme schvaľovania vyplnený žiadny krok")

                ' The type and definition are reloaded by Oid into the workflow's unit of work.
                ' The request type's definition replaces any definition the caller passed in.
                ' First throws if either object cannot be found.
                Dim agendaOid = ziadanka.Typ.Definicia.Typ.Oid
                Dim definiciaOid = ziadanka.Typ.Definicia.Oid
                Wfs.Typ = Wfs.Uow.Query(Of tWfsTyp)().Where(Function(x) x.Oid = agendaOid).First
                Wfs.Definicia = Wfs.Uow.Query(Of tWfsDefinicia)().Where(Function(x) x.Oid = definiciaOid).First

                Wfs.Rok = ziadanka.Datum.Year
                Wfs.Suma = ziadanka.Suma
                Wfs.ZiadankaNazov = ziadanka.Typ?.Nazov

            ElseIf TypeOf Zaznam Is tZmluvaDodavatel Then
                Dim zmluva As tZmluvaDodavatel = Zaznam
                Wfs.Datum = zmluva.Datum
                Wfs.CisloDokladu = DajCislo(zmluva)
                Wfs.Popis = DajPopis(zmluva)
                Wfs.Typ = DajWfsTyp(zmluva)
                Wfs.Rok = zmluva.Datum.Year
                ' Suma is not set in the contract branch. Unlike the other branches, a missing
                ' definition here is not an error.
                Wfs.Organizacia = Uow.GetObjectByOid(Of tOrganizacia)(zmluva.Dodavatel)

                If Wfs.Definicia Is Nothing Then
                    Wfs.Definicia = Wfs.Uow.Query(Of tWfsDefinicia).Where(Function(d) d.Typ Is Me.Wfs.Typ AndAlso d.Neplatna = False AndAlso d.NadSumu <= Me.Wfs.Suma).OrderBy(Function(d) d.NadSumu).LastOrDefault()
                End If
            End If
        End Sub

        ''' <summary>
        ''' For documents, the organization's workflow type wins, then the document type's, then the
        ''' global default. E-invoices take the configured default, which must load and belong to
        ''' the eFaktúry došlé agenda. Otherwise the first type whose agenda equals the record's
        ''' agenda is used. Finding no type at all throws.
        ''' </summary>
        Private Function DajWfsTyp(ByVal zaznam As iSchvalovanie) As tWfsTyp

            Dim doklad = zaznam
            Dim typ As tWfsTyp = Nothing

            If TypeOf doklad Is tDoklad Then

                Dim dok As tDoklad = doklad
                If dok.Organizacia?.TypWfsFD IsNot Nothing Then
                    ' Types are reloaded by Oid into the workflow's unit of work, so the reference
                    ' stored on Wfs belongs to the same session.
                    typ = Wfs.Uow.Query(Of tWfsTyp).FirstOrDefault(Function(t) t.Oid = dok.Organizacia.TypWfsFD.Oid)
                ElseIf dok.Typ?.TypWfs IsNot Nothing Then
                    typ = Wfs.Uow.Query(Of tWfsTyp).FirstOrDefault(Function(t) t.Oid = dok.Typ.TypWfs.Oid)
                ElseIf ADE.Nastavenia.Global.TypWfsFD IsNot Nothing Then
                    typ = Wfs.Uow.Query(Of tWfsTyp).FirstOrDefault(Function(t) t.Oid = ADE.Nastavenia.Global.TypWfsFD.Oid)
                End If


            ElseIf TypeOf doklad Is tEfakturaPrijata Then
                Dim trochaMagie As tWfsTyp = ADE.Nastavenia.GlobalOasis.eFakturaTypSchvalovania
                If trochaMagie IsNot Nothing Then
                    typ = Wfs.Uow.GetObjectByKey(Of tWfsTyp)(trochaMagie.Oid)
                    If typ Is Nothing OrElse typ.Agenda <> eWfsAgenda.eFaktúryDošlé Then
                        Throw New Exception(Fw.Data.GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & "Predvolený typ schvaľovania eFaktúr nie je dostupný alebo nie je určený pre agendu eFaktúry došlé.")
                    End If
                End If
            ElseIf TypeOf doklad Is tZiadanka Then
                'pri ziadanke nastavujem priamo nazov typu ziadanky a kroky sa beru z definicie schvalovania ktora patri k zvolenemu typu ziadanky
            End If


            If typ Is Nothing Then
                typ = Wfs.Uow.Query(Of tWfsTyp).FirstOrDefault(Function(t) t.Agenda = doklad.Agenda)
            End If
            If typ Is Nothing Then
                Throw New Exception(Fw.Data.GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & $"Nie je definovaný žiadny typ schvaľovania (WfsTyp) pre agendu {doklad.Agenda} na doklade alebo v nastaveniach.")
            End If

            Return typ
        End Function

        ''' <summary>
        ''' Documents that are not tDokladFS are cast to tDokladFenrevelShop. Any other tDoklad subtype
        ''' makes the cast throw.
        ''' </summary>
        Private Function DajSplatnost(ByVal doklad As tDoklad) As Date
            ' For a tDokladFS the due date is its DatumSplatnosti. For other documents it is the
            ' document date itself.
            If TypeOf doklad Is tDokladFS Then
                Return CType(doklad, tDokladFS).DatumSplatnosti
            Else
                Return CType(doklad, tDokladFenrevelShop).Datum
            End If
        End Function

        ''' <summary>
        ''' Example: a received invoice with an empty VS and CisloFa 317 gives "317"; with VS
        ''' filled, the VS is returned. Record kinds not listed give an empty string.
        ''' </summary>
        Private Function DajCislo(zaznam As XPObjectObneDor) As String
            If TypeOf zaznam Is tDokladVE Then
                Return CType(zaznam, tDokladVE).CisloFa.ToString
            ElseIf TypeOf zaznam Is tDokladPE Then
                If CType(zaznam, tDokladPE).VS.IsEmpty Then
                    Return CType(zaznam, tDokladPE).CisloFa.ToString
                Else
                    Return CType(zaznam, tDokladPE).VS
                End If
            ElseIf TypeOf zaznam Is tDokladOVPFD Then
                Return CType(zaznam, tDokladOVPFD).CisloOBJ.ToString
            ElseIf TypeOf zaznam Is tDokladCD Then
                Return CType(zaznam, tDokladCD).Cislo.ToString
            ElseIf TypeOf zaznam Is tZiadanka Then
                Return CType(zaznam, tZiadanka).Cislo.ToString
            ElseIf TypeOf zaznam Is tZmluvaDodavatel Then
                Return CType(zaznam, tZmluvaDodavatel).Cislo.ToString
            Else
                Return ""
            End If
        End Function

        ''' <summary>
        ''' Starts from the description already on Wfs, so kinds not listed keep the default set in
        ''' VytvoritSchvalovanie. For a request with no requester it throws, and the message wording
        ''' depends on the AppPam licence.
        ''' </summary>
        Private Function DajPopis(zaznam As XPObjectObneDor) As String

            Dim popis As String = Wfs.Popis

            If TypeOf zaznam Is tDokladVE Then
                popis = String.Format("Vystavená faktúra {0}, DL {1}", CType(zaznam, tDokladVE).CisloFa, CType(zaznam, tDokladVE).Cislo)
            ElseIf TypeOf zaznam Is tDokladPE Then
                If CType(zaznam, tDokladPE).VS.IsEmpty Then
                    popis = String.Format("Došlá faktúra {0}, DL {1}", CType(zaznam, tDokladPE).CisloFa, CType(zaznam, tDokladPE).Cislo)
                Else
                    popis = String.Format("Došlá faktúra {0}, VS {1}, DL {2}", CType(zaznam, tDokladPE).CisloFa, CType(zaznam, tDokladPE).VS, CType(zaznam, tDokladPE).Cislo)
                End If
            ElseIf TypeOf zaznam Is tDokladOVPFD Then
                popis = String.Format("Vystavená objednávka {0}", CType(zaznam, tDokladOVPFD).CisloOBJ)
            ElseIf TypeOf zaznam Is tDokladCD Then
                popis = String.Format("Cenový dopyt na dodávateľa {0}", CType(zaznam, tDokladCD).Cislo)
            ElseIf TypeOf zaznam Is tZiadanka Then
                If CType(zaznam, tZiadanka).Ziadatel Is Nothing Then
                    If CType(zaznam, tZiadanka).AplikaciaDataSelneRix.Licencie.AppPam Then
                        Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & "Žiadanka nemá vyplneneného žiadateľa v kolónke ""Pracovný pomer"" ")
                    Else
                        Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & "Žiadanka nemá vyplneného žiadateľa")
                    End If
                End If
                popis = String.Format("{0} - {1}", CType(zaznam, tZiadanka).Ziadatel.Priezvisko, CType(zaznam, tZiadanka).Predmet)
            ElseIf TypeOf zaznam Is tZmluvaDodavatel Then
                popis = String.Format("Dodávateľská zmluva - {0}", CType(zaznam, tZmluvaDodavatel).Nazov)
            End If

            Return popis
        End Function

        ''' <summary>
        ''' Builds the dialog parameters around the helper's Wfs and unit of work, with UseMyUow and
        ''' Commit set.
        ''' </summary>
        Private Function DajEDP(pEditMod As EditMod) As EditDetailParametre
            Dim TestovanieEDP = New EditDetailParametre
            TestovanieEDP.AplikaciaWin = oAplikaciaWin
            TestovanieEDP.EditMod = pEditMod
            TestovanieEDP.EditObject = Me.Wfs
            TestovanieEDP.EditObjectType = GetType(tWfs)
            TestovanieEDP.Commit = True
            TestovanieEDP.UseMyUow = True
            TestovanieEDP.Uow = Me.Uow
            Return TestovanieEDP
        End Function

#Region "IDisposable Support"
        Private disposedValue As Boolean ' To detect redundant calls

        ' IDisposable
        Protected Overridable Sub Dispose(disposing As Boolean)
            ' Disposes only the helper's own unit of work; the record's unit of work and the panel
            ' are left alone. Repeat calls do nothing, because the flag is set after the first
            ' call.
            If Not Me.disposedValue Then
                If disposing Then
                    Me.Uow.Dispose()
                End If
            End If
            Me.disposedValue = True
        End Sub

        ' This code added by Visual Basic to correctly implement the disposable pattern.
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
            Dispose(True)
        End Sub
#End Region

    End Class
End Namespace
