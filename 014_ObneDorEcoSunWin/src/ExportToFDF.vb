' Fills an FDF form from a selected business object, merges FDF data into a PDF template with the
' DevExpress PDF processor, and can store the result as an attachment on an owner object.
' SetSourceObject picks the object to print and InitializeFiles sets the file paths and creates
' the lFdf helper. Fill methods such as PripravParamObdalio then push field values into lFdf, and
' Vytvorfdf writes the FDF. The Vytvor...Priloha methods merge that FDF into the template and
' attach the file. With Option Compare Text, every "=" string comparison in this class ignores
' case.
Option Compare Text

Imports System.Collections.Generic
Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSpreadsheet
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.Utils
Imports ObneDor.EcoSun.Data
Imports DevExpress.Pdf

Public Class ExportToFDF

    Public uow As UnitOfWorkSun
    Public sourcePanel As uPanelGrid
    Public originalPDFName As String
    Public originalFDFName As String
    Public targetPDFName As String
    Public targetFDFName As String
    Public showAfterCreate As Boolean

    Public MainCollection As XPCollectionSun
    ''' <summary>
    ''' Stays Nothing until InitializeFiles runs, so AddDateToDictionary, PripravParamObdalio and
    ''' Vytvorfdf must only be called after it.
    ''' </summary>
    Public lFdf As FdfHelperPAM
    Public lParam As Dictionary(Of String, String)
    ''' <summary>
    ''' The object whose data fills the form, chosen by SetSourceObject.
    ''' </summary>
    Public sourceObject As XPObjectObneDor
    Public OdkialTlacim As Integer = 0
    Public PamTlacak As Object = Nothing
    Public TlacitAjDeti As Boolean = False

    Public Overridable Sub PripravParam(Ake As Integer, Optional ByRef Parameter1 As Integer = 1, Optional ByRef Parameter2 As Integer = 1, Optional ByRef Parameter3 As Boolean = False, Optional ByVal Parameter4 As Object = Nothing, Optional ByVal RodDov As Boolean = False)

    End Sub

    Public Overridable Sub NaplnHodnotyPU(Ake As Integer)

    End Sub

    Public Overridable Sub NaplnHodnotyJU(Ake As Integer)

    End Sub

    ''' <summary>
    ''' Uses the sourcePanel field already assigned to this instance, so the panel must be set
    ''' beforehand for the focused grid row to win. If there is neither a panel nor a non-empty
    ''' collection, sourceObject keeps its previous value.
    ''' </summary>
    Public Overridable Sub SetSourceObject(ByVal lUow As UnitOfWorkSun, ByVal lMainCollection As XPCollectionSun)
        uow = lUow
        MainCollection = lMainCollection
        ' The focused grid row takes precedence over the collection; the collection's first item
        ' is only the fallback.
        If sourcePanel IsNot Nothing Then
            sourceObject = DirectCast(sourcePanel.GridView.GetRow(sourcePanel.GridView.FocusedRowHandle), XPObjectObneDor)
        ElseIf MainCollection IsNot Nothing AndAlso MainCollection.Count > 0 Then
            sourceObject = DirectCast(MainCollection(0), XPObjectObneDor)
        End If
    End Sub

    Public Overridable Sub SetSourceObject(ByVal lSourcePanel As uPanelGrid, ByVal lMainCollection As XPCollectionSun)
        ' With a Nothing panel, uow and sourcePanel keep their earlier values, so a panel set by a
        ' previous call can still supply the focused row below.
        If lSourcePanel IsNot Nothing Then
            uow = lSourcePanel.Uow
            sourcePanel = lSourcePanel
        End If
        MainCollection = lMainCollection
        If sourcePanel IsNot Nothing Then
            sourceObject = DirectCast(sourcePanel.GridView.GetRow(sourcePanel.GridView.FocusedRowHandle), XPObjectObneDor)
        ElseIf MainCollection IsNot Nothing AndAlso MainCollection.Count > 0 Then
            sourceObject = DirectCast(MainCollection(0), XPObjectObneDor)
        End If
    End Sub

    ''' <summary>
    ''' Each call creates a new helper and parameter dictionary, so any values filled before a
    ''' second call are discarded.
    ''' </summary>
    Public Overridable Sub InitializeFiles(ByVal lOriginalPDFName As String,
                                           ByVal lOriginalFDFName As String,
                                           ByVal lTargetPDFName As String,
                                           ByVal lTargetFDFName As String,
                                           ByVal lShowAfterCreate As Boolean)
        originalPDFName = lOriginalPDFName
        originalFDFName = lOriginalFDFName
        ' An empty or Nothing target PDF name falls back to the template name.
        If String.IsNullOrEmpty(lTargetPDFName) Then lTargetPDFName = originalPDFName
        targetPDFName = lTargetPDFName
        targetFDFName = lTargetFDFName
        showAfterCreate = lShowAfterCreate
        lFdf = New FdfHelperPAM(originalFDFName, targetFDFName)
        lParam = New Dictionary(Of String, String)()
    End Sub

    ''' <summary>
    ''' Writes the collected field values to targetFDFName.
    ''' </summary>
    Public Sub Vytvorfdf()
        lFdf.VytvorFdf(targetFDFName)
        If showAfterCreate Then
            If My.Computer.FileSystem.FileExists(targetFDFName) Then
            End If
        End If
    End Sub

    ''' <summary>
    ''' ViewerType "E" (or "e", given text comparison) hands the FDF path to explorer.exe so the
    ''' shell opens it with its associated program. Any other value opens FormPdfViewer modally,
    ''' which needs sourcePanel to be set.
    ''' </summary>
    Private Sub ShowPdfView(ByVal lpdfSunParam As pdfSunParam)
        If lpdfSunParam.ViewerType = "E" Then
            System.Diagnostics.Process.Start("explorer.exe", lpdfSunParam.TargetFDFName)
        Else
            Dim formPdfViewer As New FormPdfViewer(sourcePanel.oAplikaciaWin, lpdfSunParam)
            formPdfViewer.ShowDialog()
        End If

    End Sub

    Public Shared Function GetIntegralPart(ByVal number As Decimal) As Decimal
        Return Math.Truncate(number)
    End Function

    ''' <summary>
    ''' Returns the two-digit fraction as text. For 12.345, sCast is 0.345, rounding away from zero
    ''' gives 0.35, "0.35" loses its first two characters and yields "35". For 0.999 the rounding
    ''' gives 1.00, so the result is "00".
    ''' </summary>
    Public Shared Function GetFractionalPart(ByVal number As Decimal) As String
        Dim sCast = (number - Math.Truncate(number))
        Dim Output = Math.Round(sCast, 2, MidpointRounding.AwayFromZero).ToString("0.00")

        If Output.Length > 2 Then
            Output = Output.Substring(2)
        Else
            Output = "00"
        End If

        Return Output
    End Function

    ''' <summary>
    ''' A DateTime equal to Nothing is DateTime.MinValue, so unset dates leave the field untouched.
    ''' Others are written as two-digit day and month and a four-digit year, separated by dots.
    ''' </summary>
    Public Sub AddDateToDictionary(ByVal dictName As String, ByVal dateValue As DateTime)
        If dateValue <> Nothing Then
            lFdf.Nahrad(dictName, dateValue.ToString("dd.MM.yyyy"), False)
        End If
    End Sub

    ''' <summary>
    ''' Same skip rule as AddDateToDictionary, but the eight digits are written with no separators.
    ''' </summary>
    Public Sub AddDateToDictionary8zn(ByVal dictName As String, ByVal dateValue As DateTime)
        If dateValue <> Nothing Then
            lFdf.Nahrad(dictName, dateValue.ToString("ddMMyyyy"), False)
        End If
    End Sub

    Public Overridable Function FindOutputDirectory(ByVal formType As String, ByVal objectInfoFile As XPObjectObneDor) As String
        Return String.Empty
    End Function

    ''' <summary>
    ''' Builds the attachment in the owner's session from a file already on disk. Its number is the
    ''' owner's current attachment count plus one, so an owner with three attachments gets "4". The
    ''' attachment is committed first, then added to the owner's Prilohy collection and the owner is
    ''' committed.
    ''' </summary>
    Public Overridable Sub VytvorPrilohuZoSuboruPDF(ByVal adresar As String, ByVal nazovSuboru As String, ByVal ulozPrilohuDo As XPObjectObneDor)
        Dim SP As tSocPoistovna = Nothing
        Dim priloha As tPriloha
        Dim pCesta As String
        pCesta = Path.Combine(adresar, nazovSuboru)

        If ulozPrilohuDo Is Nothing Then Exit Sub
        priloha = New tPriloha(ulozPrilohuDo.Session)
        If ulozPrilohuDo.GetMemberValue("Prilohy") IsNot Nothing Then
            priloha.Cislo = (ulozPrilohuDo.GetMemberValue("Prilohy").Count + 1).ToString
        End If
        priloha.NazovSuboru = nazovSuboru
        priloha.Data = Subory.FileToByte(pCesta)
        Dim fInfo = New FileInfo(pCesta)
        priloha.Pripona = fInfo.Extension
        priloha.DatumPridania = Now
        priloha.DatumUlozenia = fInfo.LastWriteTime
        priloha.PovodnaCesta = fInfo.DirectoryName
        priloha.Velkost = fInfo.Length
        priloha.HashCode = Subory.Hash(pCesta)
        priloha.Popis = "FDF súbor vygenerovaný automatizovane cez 'Výstupy a tlače'"
        priloha.SaveAndCommit()
        ulozPrilohuDo.GetMemberValue("Prilohy").Add(priloha)
        ulozPrilohuDo.SaveAndCommit()
    End Sub

    ''' <summary>
    ''' The attachment is built from the merged PDF, not from the FDF. Its stored name is the FDF
    ''' name with ".fdf" replaced by "_merged.pdf", matching the file MergeFDFWithPDF writes.
    ''' </summary>
    Public Sub VytvorPDFPrilohuZoSuboruFDF(ByVal adresar As String, ByVal nazovVzoruPDF As String, ByVal nazovSuboruFDF As String, ByVal ulozPrilohuDo As XPObjectObneDor)
        Dim SP As tSocPoistovna = Nothing
        Dim priloha As tPriloha
        Dim pCesta As String
        pCesta = Path.Combine(adresar, nazovVzoruPDF)
        If ulozPrilohuDo Is Nothing Then Exit Sub

        pCesta = MergeFDFWithPDF(Path.Combine(adresar, nazovVzoruPDF), Path.Combine(adresar, nazovSuboruFDF))

        ' If the template is missing, MergeFDFWithPDF returns the template path itself, which does
        ' not exist either, so this check also catches a missing template.
        If Not (System.IO.File.Exists(pCesta)) Then
            Info.Vystraha(My.Resources.Pro_ExportToFDF_ChybaPriVytvaraniSuboruPDF, My.Resources.Pro_ExportToFDF_SkontrolujteNastavenieCielovehoPriecinka)
            Exit Sub
        End If

        priloha = New tPriloha(ulozPrilohuDo.Session)
        If ulozPrilohuDo.GetMemberValue("Prilohy") IsNot Nothing Then
            priloha.Cislo = (ulozPrilohuDo.GetMemberValue("Prilohy").Count + 1).ToString
        End If
        priloha.NazovSuboru = nazovSuboruFDF.Replace(".fdf", "_merged.pdf")
        priloha.Data = Subory.FileToByte(pCesta)
        Dim fInfo = New FileInfo(pCesta)
        priloha.Pripona = fInfo.Extension
        priloha.DatumPridania = Now
        priloha.DatumUlozenia = fInfo.LastWriteTime
        priloha.PovodnaCesta = fInfo.DirectoryName
        priloha.Velkost = fInfo.Length
        priloha.HashCode = Subory.Hash(pCesta)
        priloha.Popis = "FDF súbor vygenerovaný automatizovane cez 'Výstupy a tlače'"
        priloha.SaveAndCommit()
        ulozPrilohuDo.GetMemberValue("Prilohy").Add(priloha)
        ulozPrilohuDo.SaveAndCommit()
    End Sub

    ''' <summary>
    ''' Merges and returns the resulting path without attaching anything. Callers should test that
    ''' the file exists, because a missing template yields the template path back.
    ''' </summary>
    Public Function VytvorIbaPDFSuborPAMZoSuboruFDF(ByVal adresar As String,
                                  ByVal nazovVzoruPDF As String,
                                  ByVal nazovSuboruFDF As String) As String

        Dim pCesta As String = Path.Combine(adresar, nazovVzoruPDF)

        pCesta = MergeFDFWithPDF(Path.Combine(adresar, nazovVzoruPDF), Path.Combine(adresar, nazovSuboruFDF))

        Return pCesta

    End Function

    ''' <summary>
    ''' The merge runs before the owner check, so the merged PDF is written to disk even when
    ''' ulozPrilohuDo is Nothing.
    ''' </summary>
    Public Overridable Sub VytvorPDFPrilohuPAMZoSuboruFDF(ByVal adresar As String,
                                                          ByVal nazovVzoruPDF As String,
                                                          ByVal nazovSuboruFDF As String,
                                                          ByVal ulozPrilohuDo As XPObjectObneDor,
                                                          Optional in_Uow As UnitOfWorkEcoSun = Nothing)

        ' Declared as Object because it may be a tPriloha or a tPamPriloha; the property
        ' assignments below are therefore resolved at run time.
        Dim priloha As Object
        Dim pCesta As String
        pCesta = Path.Combine(adresar, nazovVzoruPDF)
        pCesta = MergeFDFWithPDF(Path.Combine(adresar, nazovVzoruPDF), Path.Combine(adresar, nazovSuboruFDF))
        If ulozPrilohuDo Is Nothing Then Exit Sub

        If Not (System.IO.File.Exists(pCesta)) Then
            Info.Vystraha(My.Resources.Pro_ExportToFDF_ChybaPriVytvaraniSuboruPDF, My.Resources.Pro_ExportToFDF_SkontrolujteNastavenieCielovehoPriecinka)
            Exit Sub
        End If

        ' An explicit unit of work always gets a tPamPriloha. Otherwise a tDanovyUrad owner gets a
        ' tPriloha and every other owner a tPamPriloha, both in the uow field.
        If Not IsNothing(in_Uow) Then
            priloha = New tPamPriloha(in_Uow)

        ElseIf TypeOf (ulozPrilohuDo) Is tDanovyUrad Then
            priloha = New tPriloha(uow)
        Else
            priloha = New tPamPriloha(uow)
        End If


        If ulozPrilohuDo.GetMemberValue("Prilohy") IsNot Nothing Then
            priloha.Cislo = (ulozPrilohuDo.GetMemberValue("Prilohy").Count + 1).ToString
        End If

        priloha.NazovSuboru = nazovSuboruFDF.Replace(".fdf", "_merged.pdf")
        priloha.Data = Subory.FileToByte(pCesta)

        Dim fInfo = New FileInfo(pCesta)
        priloha.Pripona = fInfo.Extension
        priloha.DatumPridania = Now
        priloha.DatumUlozenia = fInfo.LastWriteTime
        priloha.PovodnaCesta = fInfo.DirectoryName
        priloha.Velkost = fInfo.Length
        priloha.HashCode = Subory.Hash(pCesta)
        priloha.Popis = "PDF súbor vygenerovaný automatizovane cez 'Výstupy a tlače'"
        priloha.SaveAndCommit()


        ulozPrilohuDo.GetMemberValue("Prilohy").Add(priloha)
        ulozPrilohuDo.SaveAndCommit()

    End Sub

    ''' <summary>
    ''' Both arguments are full paths. The output goes beside the FDF with ".fdf" replaced by
    ''' "_merged.pdf", so "form.fdf" gives "form_merged.pdf". If the template does not exist,
    ''' nothing is written and the template path is returned unchanged.
    ''' </summary>
    Private Function MergeFDFWithPDF(ByVal nazovVzoruPDF As String,
                               ByVal nazovSuboruFDF As String) As String
        If (System.IO.File.Exists(nazovVzoruPDF)) Then
            Dim documentProcessor As PdfDocumentProcessor = New PdfDocumentProcessor()
            documentProcessor.LoadDocument(nazovVzoruPDF)
            ' Imports the FDF field values into the loaded template's form fields before saving
            ' under the new name.
            documentProcessor.Import(nazovSuboruFDF, PdfFormDataFormat.Fdf)
            nazovVzoruPDF = nazovSuboruFDF.Replace(".fdf", "_merged.pdf")

            documentProcessor.SaveDocument(nazovVzoruPDF)
            documentProcessor.CloseDocument()


        End If
        Return nazovVzoruPDF

    End Function

    ''' <summary>
    ''' Takes full paths, unlike the Vytvor... methods that combine names with a directory.
    ''' </summary>
    Public Function MergePDF(ByVal in_NadovPDF As String, ByVal in_NazofFDF As String) As String
        Return MergeFDFWithPDF(in_NadovPDF, in_NazofFDF)

    End Function

    ''' <summary>
    ''' Acts only when sourceObject is exactly a tPripad; GetType Is rejects subclasses and any
    ''' other type, and leaves the form unfilled.
    ''' </summary>
    Public Sub PripravParamObdalio()

        Dim uJo As tPripad


        If sourceObject IsNot Nothing Then
            If sourceObject.GetType() Is GetType(tPripad) Then
                uJo = DirectCast(sourceObject, tPripad)
            Else
                Exit Sub
            End If

            Dim org = uJo.Organizacia
            Dim adresa As String
            ' Builds the customer block as name, street with building number and an optional " / "
            ' orientation number, city, postal code and an optional two-letter country code,
            ' separated by carriage returns, then the tax identifiers on a new line. Without a
            ' postal address the block is just the name, and without an organization "Odberatel"
            ' is not written.
            If org IsNot Nothing Then
                adresa = org.Nazov
                If org.PostovaAdresa IsNot Nothing Then
                    adresa = adresa & vbCr &
                       org.PostovaAdresa.Ulica
                    adresa = adresa & " " &
                            org.PostovaAdresa.Supisne
                    If Not String.IsNullOrEmpty(org.PostovaAdresa.Orientacne) Then
                        adresa = adresa & " / " &
                       org.PostovaAdresa.Orientacne
                    End If

                    adresa = adresa & vbCr &
                               org.PostovaAdresa.Mesto
                    adresa = adresa & vbCr &
                           org.PostovaAdresa.PSC
                    If org.PostovaAdresa.Stat IsNot Nothing Then
                        adresa = adresa & vbCr &
                             org.PostovaAdresa.Stat.Skratka2
                    End If

                    adresa = adresa & vbCrLf & "IČO: " & org.ICO
                    adresa = adresa & ", IČ DPH: " & org.ICDPH
                    adresa = adresa & ", DIČ: " & org.ICDPH
                End If
                lFdf.Nahrad("Odberatel", adresa, True)
            End If

            lFdf.Nahrad("NazovZakazky", uJo.Popis, True)

            ' Member values are looked up by name at run time and written only when present, so an
            ' unset value leaves the form field untouched.
            If uJo.GetMemberValue("Mnozstvo") IsNot Nothing Then
                lFdf.Nahrad("fill_11", uJo.GetMemberValue("Mnozstvo").ToString, False)
            End If

            AddDateToDictionary("TerminZadania", uJo.DatumOtvorenia)
            AddDateToDictionary("TerminDodania", uJo.DatumUzavretia)

            lFdf.Nahrad("fill_15", uJo.Cislo, False)

            ' Each category name is matched exactly but case-insensitively. The matching checkbox
            ' field is set to "On", or to "X" for the fields whose expected value that is.
            If uJo.Kategoria IsNot Nothing Then
                If uJo.Kategoria.Nazov = "Ofsetová tlač" Then
                    lFdf.Nahrad("undefined", "On", False)
                End If
                If uJo.Kategoria.Nazov = "Sieťotlač" Then
                    lFdf.Nahrad("undefined_2", "On", False)
                End If
                If uJo.Kategoria.Nazov = "Tampoprint" Then
                    lFdf.Nahrad("undefined_3", "X", False)
                End If
                If uJo.Kategoria.Nazov = "Digitálna tlač" Then
                    lFdf.Nahrad("undefined_4", "On", False)
                End If
                If uJo.Kategoria.Nazov = "Fréza" Then
                    lFdf.Nahrad("Fréza", "On", False)
                End If
                If uJo.Kategoria.Nazov = "Laser" Then
                    lFdf.Nahrad("Laser", "X", False)
                End If
                If uJo.Kategoria.Nazov = "Montáže a ostatné práce" Then
                    lFdf.Nahrad("undefined_8", "On", False)
                End If
                If uJo.Kategoria.Nazov = "Ražba" Then
                    lFdf.Nahrad("undefined_10", "On", False)
                End If
            End If

            If uJo.PodPodKategoria IsNot Nothing Then
                If uJo.PodPodKategoria.Nazov = "Úkon - Zlatenie" Then
                    lFdf.Nahrad("undefined_11", "On", False)
                End If
                If uJo.PodPodKategoria.Nazov = "Úkon - Slepotlač" Then
                    lFdf.Nahrad("undefined_12", "On", False)
                End If
            End If

            If uJo.PodPodKategoria2 IsNot Nothing Then
                If uJo.PodPodKategoria2.Nazov = "Materiál - Flok" Then
                    lFdf.Nahrad("Flok", "On", False)
                End If
                If uJo.PodPodKategoria2.Nazov = "Materiál - Flex" Then
                    lFdf.Nahrad("Flex", "On", False)
                End If
                If uJo.PodPodKategoria2.Nazov = "Materiál - Printflex" Then
                    lFdf.Nahrad("Printflex", "On", False)
                End If
                If uJo.PodPodKategoria2.Nazov = "Materiál - Fólia" Then
                    lFdf.Nahrad("PVC", "On", False)
                End If
            End If

            If uJo.GetMemberValue("Farebnost") IsNot Nothing Then
                lFdf.Nahrad("fill_17", uJo.GetMemberValue("Farebnost").ToString, False)
            End If

            If uJo.GetMemberValue("Rozmer") IsNot Nothing Then
                lFdf.Nahrad("Formát", uJo.GetMemberValue("Rozmer").ToString, False)
            End If

            ' Poznamka holds RTF; loading it into a RichTextBox and reading Text strips the
            ' formatting so the form field gets plain text.
            Dim poznamka As New RichTextBox
            poznamka.Rtf = uJo.Poznamka
            lFdf.Nahrad("Poznamky", poznamka.Text, False)

            ' The total is formatted with the current culture's default number format.
            lFdf.Nahrad("CenaCelkom_2", uJo.Vynosy.ToString, False)
        End If
    End Sub

End Class
