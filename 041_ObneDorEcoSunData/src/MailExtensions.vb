' Builds e-mail content from RTF templates with the DevExpress rich-edit server, using collections
' as mail-merge data sources, and merges address lists. DajCestuSablony turns a template name into
' a body path and a matching subject path. Jeden merges one template into HTML, RTF or plain text,
' and DajTeloAPredmetSablony chains the two, then swaps in a configured signature. A MailyMerge
' instance also does a master-detail merge: a document-variable event inserts a merged detail
' document into the master, reading the fields that JedenMasterDetail filled, and Dispose releases
' them. MailyMergeWeb fills link fields through the same kind of event.
Imports System.IO
Imports System.Runtime.CompilerServices
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Module MailExtensions
    ''' <summary>
    ''' Pripojí adresy (zadané ako reťazec) k danému poľu adries.
    ''' </summary>
    ''' <param name="adresy">Dané pole adresy, ku ktorým sa majú pripojiť nové adresy.</param>
    ''' <param name="noveAdresy">Nové adresy na pripojenie</param>
    ''' <param name="pridaj">Ak false, nič sa nerobí. OPTIMALIZACIA.</param>
    ''' <returns>Predané pole adries, rozšírené o nové adresy (ak nejaké pribudli).</returns>
    <Extension>
    Public Function PridajAdresy(adresy As String(), noveAdresy As String, pridaj As Boolean) As String()
        ' Ak je flag pridaj false, nepridáva adresy.
        If pridaj AndAlso Not String.IsNullOrEmpty(noveAdresy) Then
            ' A Nothing adresy counts as an empty list. The HashSet drops duplicates using the
            ' default case-sensitive string comparison, so "A@x" and "a@x" are both kept.
            Dim zlucenyZoznam As New HashSet(Of String)(If(adresy, New String() {}))
            ' Splits on semicolons and removes empty parts, but does not trim them, so " b@x" and
            ' "b@x" are different entries. With adresy {"a@x"} and noveAdresy "b@x;;a@x;" the
            ' result holds a@x and b@x once each.
            zlucenyZoznam.AddRange(noveAdresy.Split({";"c}, StringSplitOptions.RemoveEmptyEntries))
            Return zlucenyZoznam.ToArray()
        Else
            ' Returns the caller's own array instance unchanged, which may be Nothing.
            Return adresy
        End If
    End Function

End Module

''' <summary>
''' Shared members do one-off merges that keep no state. An instance is needed only for
''' JedenMasterDetail, whose state lives in the fields below until Dispose.
''' </summary>
Public Class MailyMerge : Implements IDisposable
    ''' <summary>
    ''' Declared WithEvents so that RichEditorMasterDetail_CalculateDocumentVariable receives the
    ''' document-variable requests raised while the master template's fields are calculated.
    ''' </summary>
    Private WithEvents RichEditorMasterDetail As New RichEditDocumentServer
    ''' <summary>
    ''' The master collection holds only the one record passed to JedenMasterDetail. The detail
    ''' collection is the caller's, yet Dispose disposes it as well.
    ''' </summary>
    Dim KolekciaMaster, KolekciaDetail As XPCollectionSun
    Dim CestaMaster, CestaDetail As FileInfo
    ''' <summary>
    ''' The detail template is loaded into the first server and merged into the second. The second
    ''' server's document is the value that replaces the MasterDetail variable.
    ''' </summary>
    Dim CalculateDetailDocument, CalculateTargetDocument As RichEditDocumentServer


    ''' <summary>
    ''' All fields are set before the master is loaded, because the master's document-variable
    ''' fields call back into the handler, which reads CestaDetail, KolekciaDetail and both
    ''' calculation servers. Returns String.Empty if either template is missing both as given and
    ''' under the application template folder. Otherwise it writes PDF to the stream when one is
    ''' passed, then returns the merged master as HTML.
    ''' </summary>
    Public Function JedenMasterDetail(pAppData As AplikaciaData, pZaznam As XPObjectObneDor, pKolekciaDetail As XPCollectionSun, pSablonaRTFMaster As String, pSablonaRTFDetail As String, Optional ByRef pStreamPDF As Stream = Nothing) As String
        KolekciaMaster = New XPCollectionSun(pZaznam.Uow, pZaznam.GetType(), False)
        KolekciaMaster.Add(pZaznam)
        KolekciaDetail = pKolekciaDetail
        CestaMaster = New FileInfo(pSablonaRTFMaster)
        CestaDetail = New FileInfo(pSablonaRTFDetail)
        CalculateDetailDocument = New RichEditDocumentServer
        CalculateTargetDocument = New RichEditDocumentServer

        ' A name is first tried as given, then under the default template folder. Path.Combine
        ' returns its second part unchanged when that part is already an absolute path.
        If Not CestaMaster.Exists Then
            CestaMaster = New FileInfo(Path.Combine(pAppData.Cesty.DefaultDir(Cesty.eTypDefault.AppDefDir, EnumDefDir.Sablony), pSablonaRTFMaster))
            If Not CestaMaster.Exists Then Return String.Empty
        End If

        If Not CestaDetail.Exists Then
            CestaDetail = New FileInfo(Path.Combine(pAppData.Cesty.DefaultDir(Cesty.eTypDefault.AppDefDir, EnumDefDir.Sablony), pSablonaRTFDetail))
            If Not CestaDetail.Exists Then Return String.Empty
        End If

        RichEditorMasterDetail.LoadDocument(CestaMaster.FullName, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
        RichEditorMasterDetail.Options.Fields.UseCurrentCultureDateTimeFormat = True
        ' The data source is a one-item collection, so merged fields show that single record.
        RichEditorMasterDetail.Options.MailMerge.DataSource = KolekciaMaster
        RichEditorMasterDetail.Options.MailMerge.ViewMergedData = True
        ' The PDF export and the returned HtmlText both come from the same loaded and merged
        ' master document.
        If pStreamPDF IsNot Nothing Then RichEditorMasterDetail.ExportToPdf(pStreamPDF)
        Return RichEditorMasterDetail.Document.HtmlText
    End Function

    ''' <summary>
    ''' Runs for each DOCVARIABLE field while the master is calculated. Variable names other than
    ''' the two below leave Handled false.
    ''' </summary>
    Private Sub RichEditorMasterDetail_CalculateDocumentVariable(sender As Object, e As DevExpress.XtraRichEdit.CalculateDocumentVariableEventArgs) Handles _
        RichEditorMasterDetail.CalculateDocumentVariable
        Select Case e.VariableName
            Case "MasterDetail"
                ' The detail template is reloaded on every request, so each occurrence of the
                ' variable starts from a fresh copy.
                CalculateDetailDocument.LoadDocument(CestaDetail.FullName, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
                Dim options As DevExpress.XtraRichEdit.API.Native.MailMergeOptions = CalculateDetailDocument.Document.CreateMailMergeOptions
                options.DataSource = KolekciaDetail
                ' Joined mode merges all detail records into one continuous document instead of
                ' starting a new section for each record.
                options.MergeMode = DevExpress.XtraRichEdit.API.Native.MergeMode.Joined
                CalculateDetailDocument.Document.MailMerge(options, CalculateTargetDocument.Document)
                ' The value is the target document object itself. The same CalculateTargetDocument
                ' is reused for every request.
                e.Value = CalculateTargetDocument.Document
                e.Handled = True
            Case "DatumAktualny"
                ' Always uses the fixed day.month.four-digit-year pattern with dots, whereas other
                ' date fields follow the current culture because UseCurrentCultureDateTimeFormat
                ' is set.
                e.Value = Now.ToString("dd.MM.yyyy")
                e.Handled = True
        End Select
    End Sub


    ''' <summary>
    ''' Overload for a single record: wraps it in a new collection of objektTyp on the record's unit
    ''' of work, then delegates to the collection overload.
    ''' </summary>
    Public Shared Sub DajTeloAPredmetSablony(
        oAplikaciaData As AplikaciaData,
        objekt As XPObjectObneDor,
        objektTyp As Type,
        ByRef teloSpravy As String,
        ByRef teloPredmet As String,
        DefaultSablonaRtf As String,
        akaSablonaZParametrov As String,
        ajPredmet As Boolean,
        subdir As String, lDajRtf As Boolean)
        Dim col As New XPCollectionSun(objekt.Uow, objektTyp, False)
        col.Add(objekt)
        DajTeloAPredmetSablony(oAplikaciaData, col, teloSpravy, teloPredmet, DefaultSablonaRtf, akaSablonaZParametrov, ajPredmet, subdir, lDajRtf)
    End Sub


    ''' <summary>
    ''' teloSpravy and teloPredmet change only when the matching template path comes back non-empty;
    ''' otherwise they keep the caller's values. The body is merged as HTML, or as RTF when lDajRtf
    ''' is set. The subject is always plain text, because Jeden checks DajPlainText before DajRtf.
    ''' </summary>
    Public Shared Sub DajTeloAPredmetSablony(
        oAplikaciaData As AplikaciaData,
        xPCollectionSun As XPCollectionSun,
        ByRef teloSpravy As String,
        ByRef teloPredmet As String,
        DefaultSablonaRtf As String,
        akaSablonaZParametrov As String,
        ajPredmet As Boolean,
        subdir As String, lDajRtf As Boolean)  '---- zeby bolo mozno tam davat aj podsresare

        ' ------------------------ AK JE NEJAKA SABLONA TAK NAPLN TELO A SCHRANKU-----------------------------
        Dim SablonaPredmet As String = String.Empty
        ' SablonaPredmet stays empty unless ajPredmet is true and a template name was resolved.
        Dim SablonaRtf As String = MailyMerge.DajCestuSablony(oAplikaciaData, DefaultSablonaRtf, akaSablonaZParametrov, ajPredmet, SablonaPredmet, subdir)

        If Not SablonaRtf.IsEmpty Then
            teloSpravy = MailyMerge.Jeden(oAplikaciaData, xPCollectionSun, SablonaRtf,, lDajRtf)
        End If
        If Not SablonaPredmet.IsEmpty Then
            If ajPredmet Then teloPredmet = MailyMerge.Jeden(oAplikaciaData, xPCollectionSun, SablonaPredmet, True, lDajRtf)
        End If
        ' The signature is replaced only when oAplikaciaData is an AplikaciaDataEcosun.
        If TypeOf oAplikaciaData Is AplikaciaDataEcosun Then
            NahradPodpisZoSablonyPodpisomZNastaveni(CType(oAplikaciaData, AplikaciaDataEcosun), teloSpravy, teloPredmet)
        End If

    End Sub


    ''' <summary>
    ''' Ruší podpis v šablóne a nahrádza ho podpisom zo ObneDor.EcoSun Nastavení používateľa,
    ''' ak je nastavené, že ho má nahrádzať.
    ''' </summary>
    Public Shared Sub NahradPodpisZoSablonyPodpisomZNastaveni(ADE As AplikaciaDataEcosun, ByRef teloSpravy As String, ByRef teloPredmet As String)
        ' An empty body is left alone, so a template that was not found never turns into a
        ' signature-only message.
        If teloSpravy.IsNotEmpty Then
            Dim nastUzivatel = ADE.Nastavenia.Uzivatel
            Dim nastGlobal = ADE.Nastavenia.Global
            Dim podpis As String = String.Empty
            ' With SpolocneMailNastavenie, the global settings decide; otherwise the user's own
            ' settings do. In both cases, when replacement is on, the signature is read from the
            ' configured HTML file if the file flag is set, and taken from the stored MailyPodpis
            ' text if it is not.
            If nastUzivatel.SpolocneMailNastavenie Then
                If nastGlobal.MailyNahraditPodpis Then
                    If nastGlobal.MailyPodpisPotiahnutZOutlooku Then
                        Dim cesta As String = nastGlobal.MailyPodpisZOutlooku
                        If cesta.IsNotEmpty Then
                            Dim fiPodpis As New FileInfo(cesta)
                            If fiPodpis.Exists Then
                                ' An empty path or a missing file leaves podpis empty, and the
                                ' body then goes back unchanged.
                                podpis = HtmlHelper.NacitajKompletHtmlDoStringu(fiPodpis.Directory.FullName, fiPodpis.Name)
                            End If
                        End If
                    Else
                        podpis = nastGlobal.MailyPodpis
                    End If
                End If
            Else
                If nastUzivatel.MailyNahraditPodpis Then
                    If nastUzivatel.MailyPodpisPotiahnutZOutlooku Then
                        Dim cesta As String = nastUzivatel.MailyPodpisZOutlooku
                        If cesta.IsNotEmpty Then
                            Dim fiPodpis As New FileInfo(cesta)
                            If fiPodpis.Exists Then
                                podpis = HtmlHelper.NacitajKompletHtmlDoStringu(fiPodpis.Directory.FullName, fiPodpis.Name)
                            End If
                        End If
                    Else
                        podpis = nastUzivatel.MailyPodpis
                    End If
                End If
            End If

            If Not podpis.IsEmpty Then
                If teloSpravy.IsEmpty Then
                    teloSpravy = podpis
                Else
                    Dim text = "programom ObneDor.EcoSun"
                    ' The element containing the marker text is looked up before the body is cut.
                    ' It is therefore kept even when it sits after the greeting, and it is
                    ' re-added after the signature below.
                    Dim tabulka = HtmlHelper.NajdiElementPodlaTextuVNom(teloSpravy, text)
                    ' Everything from the first greeting match onward is dropped. The plain phrase
                    ' is tried first, then its non-breaking-space HTML form, then the bare word,
                    ' all case-insensitive. For "<html><body><p>Ahoj</p><p>S
                    ' pozdravom</p></body></html>" the cut leaves "<html><body><p>Ahoj</p><p>". If
                    ' nothing matches, the body is kept whole.
                    Dim index As Integer = teloSpravy.IndexOf("s pozdravom", StringComparison.OrdinalIgnoreCase)
                    If index >= 0 Then
                        teloSpravy = teloSpravy.Substring(0, index)
                    Else
                        index = teloSpravy.IndexOf("S&nbsp;pozdravom", StringComparison.OrdinalIgnoreCase)
                        If index >= 0 Then
                            teloSpravy = teloSpravy.Substring(0, index)
                        Else
                            index = teloSpravy.IndexOf("pozdravom", StringComparison.OrdinalIgnoreCase)
                            If index >= 0 Then
                                teloSpravy = teloSpravy.Substring(0, index)
                            End If
                        End If
                    End If
                    ' Cutting removes the closing tags, so they are restored before the body is
                    ' joined with the signature.
                    If Not teloSpravy.EndsWith("</body></html>") Then teloSpravy += "</body></html>"
                    Dim nove = HtmlHelper.SpojHtmlSubory(teloSpravy, podpis)
                    ' When there is a marker element, the last closing body and html tags are
                    ' stripped from the joined result. The element is appended after the
                    ' signature, and the tags are then closed again.
                    If tabulka.IsNotEmpty Then
                        nove = nove.ReplaceLast("</html>", "").ReplaceLast("</body>", "")
                        nove &= tabulka & "</body></html>"
                    End If
                    teloSpravy = nove
                End If
            End If
        End If
    End Sub

    '---- Pomocna funkcia
    Public Shared Function DajCestuSablony(AppData As AplikaciaData, DefaultSablonaRTF As String, SablonaRTFCesta As String, ajPredmet As Boolean, ByRef lSablonaPredmet As String, subdir As String) As String

        Dim u As String = String.Empty

        ' Web apps build paths under CestaWeb plus \Sablony\ and do not use subdir. For
        ' "~Faktura.rtf" the body is <CestaWeb>\Sablony\Faktura.rtf and the subject is
        ' <CestaWeb>\Sablony\Faktura_Predmet.rtf.
        If AppData.SpolocneAppData.JeWebApp Then
            If Not String.IsNullOrEmpty(SablonaRTFCesta) Then
                Dim CestaCastkySab As String
                ' Substring is valid here because the string was checked as non-empty. Replace
                ' then removes every ~, not only the leading one.
                If SablonaRTFCesta.Substring(0, 1) = "~" Then
                    CestaCastkySab = SablonaRTFCesta.Replace("~", String.Empty)
                Else
                    CestaCastkySab = SablonaRTFCesta
                End If
                u = AppData.CestaWeb + "\Sablony\" + CestaCastkySab
                If ajPredmet Then
                    lSablonaPredmet = AppData.CestaWeb + "\Sablony\" + Path.GetFileNameWithoutExtension(CestaCastkySab) + "_Predmet.rtf"
                End If
            Else
                If Not DefaultSablonaRTF.IsEmpty Then
                    u = AppData.CestaWeb + "\Sablony\" + DefaultSablonaRTF
                    If ajPredmet Then
                        lSablonaPredmet = AppData.CestaWeb + "\Sablony\" + Path.GetFileNameWithoutExtension(DefaultSablonaRTF) + "_Predmet.rtf"
                    End If
                End If
            End If

        Else
            If Not String.IsNullOrEmpty(SablonaRTFCesta) Then
                '' v,stanovim si cestu k sabolne. Ak ma ako vzor ~ je to cesta relativna k rootu inak je to vzor pre user dir
                Dim CestaCastkySab As String
                ' On the desktop, a leading ~ means relative to the application template folder
                ' plus the optional subdir. Otherwise the name is relative to the user's Šablóny
                ' folder, where subdir is not used. For "~Faktura.rtf" with subdir "Mail" the body
                ' is <templates>\Mail\Faktura.rtf.
                If SablonaRTFCesta.Substring(0, 1) = "~" Then
                    CestaCastkySab = AddBs(AppData.Cesty.DefaultDir(Cesty.eTypDefault.AppDefDir, EnumDefDir.Sablony)) +
                                       If(subdir.IsEmpty, String.Empty, subdir + "\") + SablonaRTFCesta.Replace("~", String.Empty)
                Else
                    CestaCastkySab = AddBs(AppData.Cesty.UsersDir("Šablóny", True, String.Empty, "", False)) + SablonaRTFCesta
                End If
                ' FileInfo normalises the path, and the subject path is built from its directory,
                ' so it lies beside the body template.
                Dim fiCestaSab As New FileInfo(CestaCastkySab)
                u = fiCestaSab.FullName
                If ajPredmet Then
                    lSablonaPredmet = AddBs(fiCestaSab.DirectoryName) + Path.GetFileNameWithoutExtension(fiCestaSab.FullName) + "_Predmet.rtf"
                End If
            Else
                If Not DefaultSablonaRTF.IsEmpty Then
                    ' A default template uses the application template folder with subdir, the
                    ' same as a ~ name.
                    Dim DirPrefix = AddBs(AppData.Cesty.DefaultDir(Cesty.eTypDefault.AppDefDir, EnumDefDir.Sablony)) + (If(subdir.IsEmpty, String.Empty, subdir + "\"))
                    u = DirPrefix + DefaultSablonaRTF
                    If ajPredmet Then
                        lSablonaPredmet = DirPrefix + Path.GetFileNameWithoutExtension(DefaultSablonaRTF) + "_Predmet.rtf"
                    End If
                End If
            End If
        End If

        Return u

    End Function


    ''' <param name="DajPlainText">ak je True, vrati Plain text, inak vrati HTML text</param>
    Public Shared Function Jeden(AppData As AplikaciaData, Kolekcia As XPCollectionSun, SablonaRTFCesta As String, Optional DajPlainText As Boolean = False, Optional DajRtf As Boolean = False) As String
        Dim sReturn As String = String.Empty
        Using RichEditor As RichEditDocumentServer = New RichEditDocumentServer
            Dim CestaSab As FileInfo
            If SablonaRTFCesta Is Nothing Then Return String.Empty
            CestaSab = New FileInfo(SablonaRTFCesta)
            If Not CestaSab.Exists Then
                CestaSab = New FileInfo(Path.Combine(AppData.Cesty.DefaultDir(Cesty.eTypDefault.AppDefDir, EnumDefDir.Sablony), SablonaRTFCesta))
                If Not CestaSab.Exists Then Return String.Empty
            End If

            RichEditor.LoadDocument(CestaSab.FullName, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
            RichEditor.Options.Fields.UseCurrentCultureDateTimeFormat = True
            ' With ViewMergedData on, fields display values from the data source, so the returned
            ' text carries record data instead of field names.
            If Kolekcia IsNot Nothing Then
                RichEditor.Options.MailMerge.DataSource = Kolekcia
                RichEditor.Options.MailMerge.ViewMergedData = True
            End If
            If DajPlainText Then
                sReturn = RichEditor.Document.Text
            Else
                If DajRtf Then
                    sReturn = RichEditor.Document.RtfText
                Else
                    sReturn = RichEditor.Document.HtmlText
                End If
            End If

            Return sReturn
        End Using
    End Function


    ''' <summary>
    ''' Returns the file's raw text with no merge. A path that does not exist as given yields
    ''' String.Empty, with no fallback to the template folder.
    ''' </summary>
    Public Shared Function JedenHTML(AppData As AplikaciaData, Kolekcia As XPCollectionSun, SablonaRTFCesta As String) As String
        Dim CestaSab As FileInfo
        If SablonaRTFCesta Is Nothing Then Return String.Empty
        CestaSab = New FileInfo(SablonaRTFCesta)
        Dim sReturn As String = String.Empty
        If Not CestaSab.Exists Then Return String.Empty

        Using sr As StreamReader = New IO.StreamReader(CestaSab.FullName)
            sReturn = sr.ReadToEnd
            sr.Close()
        End Using
        Return sReturn


    End Function
    ''' <summary>
    ''' Uses the same template lookup as Jeden. It runs a full mail merge into a separate target
    ''' document and returns that document's HTML.
    ''' </summary>
    Public Shared Function Multi(AppData As AplikaciaData, Kolekcia As XPCollectionSun, SablonaRTFCesta As String) As String
        Dim RichEditor As RichEditDocumentServer = New RichEditDocumentServer
        Dim CalculateTargetDocument As RichEditDocumentServer = New RichEditDocumentServer
        Dim CestaSab As FileInfo
        CestaSab = New FileInfo(SablonaRTFCesta)
        If Not CestaSab.Exists Then
            CestaSab = New FileInfo(Path.Combine(AppData.Cesty.DefaultDir(Cesty.eTypDefault.AppDefDir, EnumDefDir.Sablony), SablonaRTFCesta))
            If Not CestaSab.Exists Then Return String.Empty
        End If
        RichEditor.LoadDocument(CestaSab.FullName, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
        RichEditor.Options.MailMerge.DataSource = Kolekcia
        RichEditor.Options.MailMerge.ViewMergedData = True

        RichEditor.Document.MailMerge(CalculateTargetDocument.Document)
        Return CalculateTargetDocument.Document.HtmlText()
    End Function

    ''' <summary>
    ''' Also disposes KolekciaDetail, which came from the caller, so the caller must not use that
    ''' collection afterwards. The null-conditional calls let Dispose run even if JedenMasterDetail
    ''' never did.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        KolekciaMaster?.Dispose()
        KolekciaDetail?.Dispose()
        RichEditorMasterDetail?.Dispose()
        CalculateDetailDocument?.Dispose()
        CalculateTargetDocument?.Dispose()
    End Sub
End Class


''' <summary>
''' The three link values are kept on the instance and read by the event handler while HtmlText is
''' produced. A value set by one call is therefore still supplied by later calls that do not set it.
''' </summary>
Public Class MailyMergeWeb
    Private WithEvents RichEditor As RichEditDocumentServer
    Dim OdkazNaUlohu As String = String.Empty
    Dim OdkazNaLokalnyLink As String = String.Empty
    Dim OdkazNaVerejnyLink As String = String.Empty
    ''' <summary>
    ''' Uses the same template lookup as MailyMerge.Jeden. OdkazNaUlohu is set before the document
    ''' is loaded and exported, because the handler reads it when the DOCVARIABLE fields are
    ''' calculated.
    ''' </summary>
    Public Function Uloha(AppData As AplikaciaData, Kolekcia As XPCollectionSun, SablonaRTFCesta As String, Odkaz As String) As String
        Dim CestaSab As FileInfo
        Dim sReturn As String = String.Empty
        CestaSab = New FileInfo(SablonaRTFCesta)
        If Not CestaSab.Exists Then
            CestaSab = New FileInfo(Path.Combine(AppData.Cesty.DefaultDir(Cesty.eTypDefault.AppDefDir, EnumDefDir.Sablony), SablonaRTFCesta))
            If Not CestaSab.Exists Then Return String.Empty
        End If
        OdkazNaUlohu = Odkaz
        ' Assigning the WithEvents field attaches the handler to this new server, and setting the
        ' field to Nothing afterwards detaches it.
        RichEditor = New RichEditDocumentServer
        RichEditor.LoadDocument(CestaSab.FullName, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
        RichEditor.Options.MailMerge.DataSource = Kolekcia
        RichEditor.Options.MailMerge.ViewMergedData = True

        sReturn = RichEditor.Document.HtmlText
        RichEditor = Nothing
        Return sReturn
    End Function


    ''' <summary>
    ''' Works like Uloha, but supplies the local and public link values.
    ''' </summary>
    Public Function Testovanie(AppData As AplikaciaData, Kolekcia As XPCollectionSun, SablonaRTFCesta As String, OdkazLokalny As String, OdkazVerejny As String) As String
        Dim CestaSab As FileInfo
        Dim sReturn As String = String.Empty
        CestaSab = New FileInfo(SablonaRTFCesta)
        If Not CestaSab.Exists Then
            CestaSab = New FileInfo(Path.Combine(AppData.Cesty.DefaultDir(Cesty.eTypDefault.AppDefDir, EnumDefDir.Sablony), SablonaRTFCesta))
            If Not CestaSab.Exists Then Return String.Empty
        End If
        OdkazNaLokalnyLink = OdkazLokalny
        OdkazNaVerejnyLink = OdkazVerejny
        RichEditor = New RichEditDocumentServer
        RichEditor.LoadDocument(CestaSab.FullName, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
        RichEditor.Options.MailMerge.DataSource = Kolekcia
        RichEditor.Options.MailMerge.ViewMergedData = True

        sReturn = RichEditor.Document.HtmlText
        RichEditor = Nothing
        Return sReturn
    End Function
    ''' <summary>
    ''' Handled is set for every variable name, including names not listed here, whose Value stays
    ''' as the event provided it.
    ''' </summary>
    Private Sub CalculateDocumentVariable(ByVal sender As Object, ByVal e As CalculateDocumentVariableEventArgs) Handles RichEditor.CalculateDocumentVariable
        Select Case e.VariableName
            Case "OdkazNaUlohu"
                e.Value = OdkazNaUlohu
            Case "OdkazNaLokalnyLink"
                e.Value = OdkazNaLokalnyLink
            Case "OdkazNaVerejnyLink"
                e.Value = OdkazNaVerejnyLink

        End Select
        e.Handled = True
    End Sub
End Class
