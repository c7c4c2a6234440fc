' Attaches Outlook items to a record and merges PDF attachments into an existing PDF file.
' AddOutlookItems saves the emails selected in Outlook and turns each one into a new tPriloha in
' the given unit of work. VytvorPdfDokument first moves the target PDF aside with PremenujSubor.
' It then rebuilds the target at its original path by appending that moved file and every PDF
' attachment, in the order of their numeric attachment numbers.
Imports System.IO
Imports DevExpress.Pdf
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Public Module PrilohyExtensions

    <System.Runtime.CompilerServices.Extension>
    Public Function AddOutlookItems(ByVal prilohy As XPCollectionSun, ByVal uow As UnitOfWorkSun,
                                    ByVal oAplikaciaData As AplikaciaData, parentObject As XPObjectObneDor) As IReadOnlyList(Of SavedOutlookFile)
        Dim outlookData As New OutlookDataProvider()
        Dim savedFiles As List(Of SavedOutlookFile) = Nothing
        If outlookData.Open() = True Then
            Dim selectedEmails As IReadOnlyList(Of SavedOutlookFile) = outlookData.SaveSelected()
            savedFiles = New List(Of SavedOutlookFile)()
            If selectedEmails.Count > 0 Then
                ' One timestamp is shared by every attachment created in this batch.
                Dim nowTime As DateTime = DateTime.Now
                For Each file As SavedOutlookFile In selectedEmails
                    Dim fi As FileInfo = file.ToFileInfo()
                    If fi IsNot Nothing Then
                        ' Files whose name fails the length check are skipped, and they are also
                        ' left out of the returned list.
                        If PridajPrilohu.OverDlzkuNazvuPrilohy(oAplikaciaData, fi.Name, parentObject) = False Then
                            Continue For
                        End If
                        Dim novaPriloha As New tPriloha(uow)
                        PridajPrilohu.NaplnPrilohuZoSuboru(file.FilePathName, file.Description,
                                        nowTime, False, novaPriloha, fi, oAplikaciaData, False, False)
                        prilohy.Add(novaPriloha)
                        savedFiles.Add(file)
                    End If
                Next
            End If
        End If
        ' Returns Nothing when Outlook could not be opened. Otherwise it returns a list, possibly
        ' empty, that holds only the files actually added to prilohy.
        Return savedFiles
    End Function

    ''' <summary>
    ''' Moves the file to a sibling named with a "_0" suffix, replacing any file already there. For
    ''' example, C:\t\a.pdf becomes C:\t\a_0.pdf. This frees the original path for the merged
    ''' document.
    ''' </summary>
    Private Function PremenujSubor(ByVal nazov As String) As String
        Dim druhy As String = Path.Combine(Path.GetDirectoryName(nazov),
                String.Format("{0}_0.pdf", Path.GetFileNameWithoutExtension(nazov)))
        If File.Exists(druhy) = True Then
            File.Delete(druhy)
        End If
        File.Copy(nazov, druhy)
        File.Delete(nazov)
        Return druhy
    End Function

    <System.Runtime.CompilerServices.Extension> ' s17g002pd: 002 rptFVDL calls it on the attachments
    Public Sub VytvorPdfDokument(vsetkyPrilohy As IEnumerable(Of tPrilohaNpBase), pdfSubor As String,
                                 NulovyIndexPred As Boolean)
        ' Sort key for an attachment: its Cislo parsed as an integer. For example, "3" gives 3. An
        ' empty or non-numeric Cislo gives Integer.MaxValue, which places it last, or
        ' Integer.MinValue when NulovyIndexPred is set, which places it before everything.
        Dim EvalIndex = Function(priloha As tPrilohaNpBase) As Integer
                            Dim DefaultIndex As Integer = Integer.MaxValue
                            If NulovyIndexPred = True Then
                                DefaultIndex = Integer.MinValue
                            End If
                            Dim parsedIndex As Integer
                            If String.IsNullOrEmpty(priloha.Cislo) = False AndAlso Integer.TryParse(priloha.Cislo, parsedIndex) = True Then
                                DefaultIndex = parsedIndex
                            End If
                            Return DefaultIndex
                        End Function
        ' Keeps attachments whose trimmed file name ends with ".pdf" in any letter case.
        Dim jeOneskorene As Func(Of tPrilohaNpBase, Boolean) = Function(p As tPrilohaNpBase) As Boolean
                                                                   If p.NazovSuboru.IsEmpty = True Then
                                                                       Return False
                                                                   End If
                                                                   Return p.NazovSuboru.Trim().ToLower().EndsWith(".pdf")
                                                               End Function
        Dim prilohSPdfonly As List(Of tPrilohaNpBase) = (From priloha In vsetkyPrilohy
                                                         Where jeOneskorene(priloha) = True
                                                         Select priloha).ToList
        ' With no PDF attachments, the target file is left untouched.
        If (prilohSPdfonly.Count > 0) Then
            Try
                Dim premenovanySubor As String = PremenujSubor(pdfSubor)
                Dim suboryNaSpojenie As List(Of SuborData) = (From priloha In prilohSPdfonly Select
                                                    New SuborData() With
                                                                {.Subor = priloha.UlozSuborDoTemp().FullName, .Index = EvalIndex(priloha)}).ToList()
                ' The original document gets index 0. Negatively numbered attachments therefore
                ' come before it. List.Sort is not stable, so an attachment numbered 0 may land on
                ' either side of it.
                suboryNaSpojenie.Add(New SuborData() With {.Subor = premenovanySubor, .Index = 0})
                suboryNaSpojenie.Sort(Function(x, y) x.Index.CompareTo(y.Index))
                Using SpojovaciPdf As New PdfDocumentProcessor()
                    SpojovaciPdf.CreateEmptyDocument(pdfSubor)
                    ' The list is already sorted, so appending the negative part and then the rest
                    ' keeps the sorted order.
                    Dim naSpojeniePred As List(Of SuborData) = (From data In suboryNaSpojenie
                                                                Where data.Index < 0).ToList()
                    Dim naSpojenieZa As List(Of SuborData) = (From data In suboryNaSpojenie
                                                              Where data.Index >= 0).ToList()
                    Dim nacitajData = Sub(data As SuborData)
                                          SpojovaciPdf.AppendDocument(data.Subor)
                                      End Sub
                    naSpojeniePred.ForEach(nacitajData)
                    naSpojenieZa.ForEach(nacitajData)
                End Using
                ' The moved copy is deleted only when the merge succeeds. On failure it stays on
                ' disk, and the error is logged with the first PDF attachment's application data.
                File.Delete(premenovanySubor)
            Catch ex As Exception
                GlobalDataError.WriteErrorLog(ex, prilohSPdfonly(0).oAplikaciaData)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Pairs a file path to append with its sort index.
    ''' </summary>
    Private Class SuborData
        Public Property Subor As String
        Public Property Index As Integer
    End Class


End Module
