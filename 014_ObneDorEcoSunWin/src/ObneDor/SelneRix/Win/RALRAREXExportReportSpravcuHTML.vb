' Turns a list of selected tPraca records into two parallel HTML reports and writes them, with
' every record's attachments, into a fresh folder under the configured export path. The
' constructor only wires up application objects. Inicializacia must succeed before Export, because
' it creates the ID, both string builders, the images and attachments subfolders and the two
' target FileInfo objects. Export loads the records, builds both HTML documents section by
' section, saves attachment files, writes the two HTML files and sets Predmet. It then opens
' FormRALRAREXExportReportSpravcuHTML with this instance, whose public properties expose the
' results.
Imports ObneDor.EcoSun.Win
Imports System.IO
Imports System.Net
Imports System.Text
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.SelneRix.Win
Public Class RALRAREXExportReportSpravcuHTML

#Region "Structures"
    ''' <summary>
    ''' Selects how links are built: Internet yields absolute paths under the configured link,
    ''' Lokalne yields paths relative to the folder that holds the HTML files.
    ''' </summary>
    Private Enum eTypHtml
        Internet
        Lokalne
    End Enum
#End Region

#Region "Vlastnosti - Declarations - Properties"
    Private ReadOnly Property AWE As AplikaciaWinSelneRix
    Private ReadOnly Property ADE As AplikaciaDataSelnerix
    Private ReadOnly Property ParentForm As Form

    ''' <summary>
    ''' A new value on every Inicializacia call, used both as the export folder name and inside
    ''' Internet URLs, so the two stay in step only within one initialization.
    ''' </summary>
    Private ReadOnly Property ID As Guid
    Private ReadOnly Property Root As DirectoryInfo
    Private ReadOnly Property Prilohy As DirectoryInfo
    Private ReadOnly Property Obrazky As DirectoryInfo
    ''' <summary>
    ''' Created once in the constructor and used by Export to load each tPraca by its Oid.
    ''' </summary>
    Private ReadOnly Uow As UnitOfWorkSelneRix
    ''' <summary>
    ''' Exposed publicly together with the file paths and Predmet so the dialog opened at the end of
    ''' Export can read what was produced.
    ''' </summary>
    Public ReadOnly Property HtmlInternet As StringBuilder
    Public ReadOnly Property HtmlLocal As StringBuilder
    Public ReadOnly Property SuborInternet As FileInfo
    Public ReadOnly Property SuborLocal As FileInfo
    Public ReadOnly Property Predmet As String
#End Region

    Public Sub New(pAplikaciaWin As AplikaciaWinSelneRix, pParentForm As Form)
        _AWE = pAplikaciaWin
        _ADE = Me.AWE.AplikaciaDataSelneRix
        Me.Uow = New UnitOfWorkSelneRix(Me.ADE)
        Me._ParentForm = pParentForm
    End Sub
    ''' <summary>
    ''' Returns False with a message in pChyba at the first missing setting or folder that cannot be
    ''' created; earlier folders stay on disk.
    ''' </summary>
    Public Function Inicializacia(ByRef pChyba As String) As Boolean
        pChyba = String.Empty
        _ID = Guid.NewGuid()
        _HtmlInternet = New StringBuilder()
        _HtmlLocal = New StringBuilder()

        If Me.ADE.Nastavenia.Global.SchvalovanieLinkHtml.IsEmpty Then
            pChyba = Global.ObneDor.EcoSun.Win.My.Resources.Pro_RALRAREXExportReportSpravcuHTML_NieJeNastavenaWebovaAdresaPreOnlineSchvalovanie
            Return False
        End If
        If Me.ADE.Nastavenia.Global.SchvalovanieCestaIIS.IsEmpty Then
            pChyba = Global.ObneDor.EcoSun.Win.My.Resources.Pro_RALRAREXExportReportSpravcuHTML_NieJeNastavenyAdresarPreExportDoIIS
            Return False
        End If
        ' Each call makes a new export folder named after the new ID, so repeated exports never
        ' overwrite each other.
        _Root = New DirectoryInfo(Path.Combine(Me.ADE.Nastavenia.Global.SchvalovanieCestaIIS, Me.ID.ToString))
        If Not Subory.AdresarKontrolaVytvor(Me.Root.FullName, True) Then
            pChyba = String.Format(Global.ObneDor.EcoSun.Win.My.Resources.Pro_RALRAREXExportReportSpravcuHTML_NieJeMozneVytvoritAdresarPreExport0Adresar1, vbNewLine, Me.Root.FullName)
            Return False
        End If
        _Prilohy = New DirectoryInfo(Path.Combine(Me.Root.FullName, "attachments"))
        If Not Subory.AdresarKontrolaVytvor(Me.Prilohy.FullName, True) Then
            pChyba = String.Format(Global.ObneDor.EcoSun.Win.My.Resources.Pro_RALRAREXExportReportSpravcuHTML_NieJeMozneVytvoritAdresarPrilohPreExport0Adresar, vbNewLine, Me.Prilohy.FullName)
            Return False
        End If
        _Obrazky = New DirectoryInfo(Path.Combine(Me.Root.FullName, "images"))
        If Not Subory.AdresarKontrolaVytvor(Me.Obrazky.FullName, True) Then
            pChyba = String.Format(Global.ObneDor.EcoSun.Win.My.Resources.Pro_RALRAREXExportReportSpravcuHTML_NieJeMozneVytvoritAdresarObrazkovPreExport0Adresar, vbNewLine, Me.Obrazky.FullName)
            Return False
        End If
        _SuborInternet = New FileInfo(Path.Combine(Me.Root.FullName, "body_inet.html"))
        _SuborLocal = New FileInfo(Path.Combine(Me.Root.FullName, "body_local.html"))

        Return True
    End Function
    ''' <summary>
    ''' pZoznam holds Oids of tPraca records. pOrganizacia and the two dates are used only to build
    ''' Predmet. Returns False with pChyba set on a save failure or when the dialog is not
    ''' confirmed.
    ''' </summary>
    Public Function Export(pZoznam As List(Of Guid), pOrganizacia As tOrganizacia, pDatumOd As Date, pDatumDo As Date, ByRef pChyba As String) As Boolean
        pChyba = String.Empty
        Dim zZaznam As tPraca
        Dim i As Integer = 0
        AplikaciaWin.SplashInit(pZoznam.Count, "Report správcu, načítanie dát", String.Empty, String.Empty)
        Dim zZoznam As New List(Of tPraca)
        For Each zID As Guid In pZoznam
            i += 1
            zZaznam = Me.Uow.FindObjectByOid(Of tPraca)(zID, False)
            ' The null-conditional check skips both records that are not found and records without
            ' an organization, so later code can read Organizacia.Nazov without checks.
            If zZaznam?.Organizacia Is Nothing Then Continue For
            AplikaciaWin.SplashUpdate($"Načítanie: {zZaznam.Organizacia.Nazov} - {zZaznam.DatumZaciatok}", String.Empty, i)
            zZoznam.Add(zZaznam)
        Next
        AplikaciaWin.SplashClose()

        i = 0
        AplikaciaWin.SplashInit(pZoznam.Count, "Report správcu, generovanie HTML", String.Empty, String.Empty)
        Me.HtmlInternet.Clear()
        Me.HtmlLocal.Clear()
        ' Both documents get identical content except for link paths; the logo line is the same in
        ' both.
        Me.HtmlInternet.AppendLine(Me.VratHlavickaHTML("Reporty správcu"))
        Me.HtmlLocal.AppendLine(Me.VratHlavickaHTML("Reporty správcu"))
        Me.HtmlInternet.AppendLine(Me.VratObrazokLogoHTML)
        Me.HtmlLocal.AppendLine(Me.VratObrazokLogoHTML)

        Dim zPrilohyObrazky As List(Of tPriloha)
        Dim zPrilohy As List(Of tPriloha)
        For Each zZaznam In zZoznam
            i += 1
            AplikaciaWin.SplashUpdate($"HTML: {zZaznam.Organizacia.Nazov} - {zZaznam.DatumZaciatok:d}", String.Empty, i)
            Me.HtmlInternet.AppendLine(Me.VratNadpisHTML($"Report technika domu: {zZaznam.Organizacia.Nazov}, dátum: {zZaznam.DatumZaciatok:d}", 3))
            Me.HtmlLocal.AppendLine(Me.VratNadpisHTML($"Report technika domu: {zZaznam.Organizacia.Nazov}, dátum: {zZaznam.DatumZaciatok:d}", 3))
            Me.HtmlInternet.AppendLine(Me.VratTextHTML(zZaznam.PopisPrace))
            Me.HtmlLocal.AppendLine(Me.VratTextHTML(zZaznam.PopisPrace))

            zPrilohyObrazky = New List(Of tPriloha)
            zPrilohy = New List(Of tPriloha)
            ' Images go to the images folder and other files to the attachments folder, each saved
            ' under its unique URL name. The first failed save aborts the whole export and keeps
            ' files already written.
            For Each zPriloha As tPriloha In zZaznam.Prilohy
                If Me.VratJePrilohaObrazok(zPriloha) Then
                    If Not Me.Export_PrilohaUloz(zPriloha, Me.Obrazky, pChyba) Then
                        AplikaciaWin.SplashClose()
                        Return False
                    End If
                    zPrilohyObrazky.Add(zPriloha)
                Else
                    If Not Me.Export_PrilohaUloz(zPriloha, Me.Prilohy, pChyba) Then
                        AplikaciaWin.SplashClose()
                        Return False
                    End If
                    zPrilohy.Add(zPriloha)
                End If
            Next
            ' A section heading is emitted only when the record has at least one item of that
            ' kind.
            If zPrilohyObrazky.Count > 0 Then
                Me.HtmlInternet.AppendLine(Me.VratNadpisHTML($"{Global.ObneDor.EcoSun.Win.My.Resources.Pro_HeaderObrazky}:", 5))
                Me.HtmlLocal.AppendLine(Me.VratNadpisHTML($"{Global.ObneDor.EcoSun.Win.My.Resources.Pro_HeaderObrazky}:", 5))
                For Each zPriloha In zPrilohyObrazky
                    Me.HtmlInternet.AppendLine(Me.VratObrazokHTML(zPriloha.NazovSuboruUniquePreURL, zPriloha.NazovSuboru, eTypHtml.Internet))
                    Me.HtmlLocal.AppendLine(Me.VratObrazokHTML(zPriloha.NazovSuboruUniquePreURL, zPriloha.NazovSuboru, eTypHtml.Lokalne))
                Next
            End If
            If zPrilohy.Count > 0 Then
                Me.HtmlInternet.AppendLine(Me.VratNadpisHTML($"{Global.ObneDor.EcoSun.Win.My.Resources.Pro_HeaderPrilohy}:", 5))
                Me.HtmlLocal.AppendLine(Me.VratNadpisHTML($"{Global.ObneDor.EcoSun.Win.My.Resources.Pro_HeaderPrilohy}:", 5))
                For Each zPriloha In zPrilohy
                    Me.HtmlInternet.AppendLine(Me.VratPrilohaHTML(zPriloha.NazovSuboruUniquePreURL, zPriloha.NazovSuboru, eTypHtml.Internet))
                    Me.HtmlLocal.AppendLine(Me.VratPrilohaHTML(zPriloha.NazovSuboruUniquePreURL, zPriloha.NazovSuboru, eTypHtml.Lokalne))
                Next
            End If
        Next
        Me.HtmlInternet.AppendLine(Me.VratPatickaHTML)
        Me.HtmlLocal.AppendLine(Me.VratPatickaHTML)
        ' The Internet file is written before the local one; if the second write fails, the first
        ' file remains.
        If Not Me.Export_StrToFile(Me.HtmlInternet.ToString, Me.SuborInternet.FullName, pChyba) Then
            AplikaciaWin.SplashClose()
            Return False
        End If
        If Not Me.Export_StrToFile(Me.HtmlLocal.ToString, Me.SuborLocal.FullName, pChyba) Then
            AplikaciaWin.SplashClose()
            Return False
        End If
        AplikaciaWin.SplashClose()
        ' With the "d" format the dates appear in the current culture's short date form.
        _Predmet = $"Reporty domu {pOrganizacia.Nazov} (od: {pDatumOd:d} do: {pDatumDo:d})"
        Dim zDFMle As New FormRALRAREXExportReportSpravcuHTML(Me.AWE, Me, Me.ParentForm)
        ' Any result other than OK, including closing the dialog, is reported as cancelled; the
        ' exported files are left in place.
        If zDFMle.ShowDialog() <> DialogResult.OK Then
            pChyba = Global.ObneDor.EcoSun.Win.My.Resources.Pro_RALRAREXExportReportSpravcuHTML_OdoslanieEmailuBoloZrusene
            Return False
        End If
        Return True
    End Function

#Region "Metódy - Private"
    ''' <summary>
    ''' WriteAllBytes with append set to False replaces any file with the same unique name.
    ''' </summary>
    Private Function Export_PrilohaUloz(pPriloha As tPriloha, pAdresar As DirectoryInfo, ByRef pChyba As String) As Boolean
        Dim zSuborInfo As New FileInfo(Path.Combine(pAdresar.FullName, pPriloha.NazovSuboruUniquePreURL))
        Try
            Global.ObneDor.EcoSun.Win.My.Computer.FileSystem.WriteAllBytes(zSuborInfo.FullName, pPriloha.Data, False)
        Catch ex As Exception
            pChyba = ex.Message
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Writes UTF-8, matching the charset declared in the page header, and replaces any existing
    ''' file because append is False.
    ''' </summary>
    Private Function Export_StrToFile(pObsah As String, pSubor As String, ByRef pChyba As String) As Boolean
        Try
            Dim zNewFile As StreamWriter = New StreamWriter(pSubor, False, System.Text.Encoding.UTF8)
            zNewFile.Write(pObsah)
            zNewFile.Close()
        Catch ex As Exception
            pChyba = ex.Message
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' The extension must include the leading dot; case and surrounding spaces are ignored, so "
    ''' .JPG" matches but "jpg" does not. An empty extension is always treated as a non-image.
    ''' </summary>
    Private Function VratJePrilohaObrazok(pPriloha As tPriloha) As Boolean
        Dim zZakladneKoncovkyObrazky As String() = {".jpg", ".jpeg", ".png", ".gif", ".bmp", ".tiff", ".ico"}
        If pPriloha.Pripona.IsEmpty Then Return False
        Return zZakladneKoncovkyObrazky.Contains(pPriloha.Pripona.ToLower.Trim)
    End Function
    Private Function VratHlavickaHTML(pText As String) As String
        Dim zHTML As New StringBuilder
        zHTML.Append($"<!DOCTYPE html>{vbNewLine}")
        zHTML.Append($"<html>{vbNewLine}")
        zHTML.Append($"    <head>{vbNewLine}")
        zHTML.Append($"        <meta charset=""UTF-8"">{vbNewLine}")
        zHTML.Append($"        <title>{pText}</title>{vbNewLine}")
        ' Braces are doubled because the lines are interpolated strings; each pair produces one
        ' literal brace in the CSS.
        zHTML.Append($"        <style>{vbNewLine}")
        zHTML.Append($"            body {{ font-family: Arial, Helvetica, sans-serif; font-size: 14px; line-height: 1.6; }}{vbNewLine}")
        zHTML.Append($"            h1 {{ font-size: 24px; font-weight: bold; }}{vbNewLine}")
        zHTML.Append($"            p {{ margin-bottom: 15px; }}{vbNewLine}")
        zHTML.Append($"            img {{ max-width: 100%; height: auto; }}{vbNewLine}")
        zHTML.Append($"        </style>{vbNewLine}")
        zHTML.Append($"    </head>{vbNewLine}")
        ' Ends without a line break, because the caller adds one with AppendLine.
        zHTML.Append($"    <body>")
        Return zHTML.ToString
    End Function
    Private Function VratPatickaHTML() As String
        Dim zHTML As New StringBuilder
        zHTML.Append($"    </body>{vbNewLine}")
        zHTML.Append($"</html>")
        Return zHTML.ToString
    End Function
    ''' <summary>
    ''' pVelkost becomes the heading level, so 3 gives h3 and 5 gives h5. For empty text an empty
    ''' string is returned, and AppendLine still adds a blank line.
    ''' </summary>
    Private Function VratNadpisHTML(pText As String, pVelkost As Integer) As String
        If pText.IsEmpty Then Return String.Empty
        Return $"        <h{pVelkost}>{WebUtility.HtmlEncode(pText)}</h{pVelkost}>"
    End Function
    Private Function VratTextHTML(pText As String) As String
        If pText.IsEmpty Then Return String.Empty
        ' Encoding comes before the replacement, otherwise the inserted br tags would be escaped.
        ' Only the full vbNewLine sequence becomes a line break.
        Return $"        <p>{WebUtility.HtmlEncode(pText).Replace(vbNewLine, "<br>")}</p>"
    End Function
    Private Function VratTextBoldHTML(pText As String) As String
        If pText.IsEmpty Then Return String.Empty
        Return $"        <b>{WebUtility.HtmlEncode(pText)}</b>"
    End Function
    ''' <summary>
    ''' The whole path is HTML-encoded for the attribute; the unique file name forms the link and
    ''' the stored file name is the alt text.
    ''' </summary>
    Private Function VratObrazokHTML(pSuborNazov As String, pAltText As String, pTyp As eTypHtml) As String
        Return $"        <img src=""{WebUtility.HtmlEncode(Me.VratCestaHTML("images", pTyp) & pSuborNazov)}"" alt=""{WebUtility.HtmlEncode(pAltText)}"">"
    End Function
    Private Function VratPrilohaHTML(pSuborNazov As String, pNazov As String, pTyp As eTypHtml) As String
        Return $"        <a href = ""{WebUtility.HtmlEncode(Me.VratCestaHTML("attachments", pTyp) & pSuborNazov)}"" download>{WebUtility.HtmlEncode(pNazov)}</a><br>"
    End Function
    ''' <summary>
    ''' The logo path always uses the configured web link, so the local document also loads it from
    ''' there.
    ''' </summary>
    Private Function VratObrazokLogoHTML() As String
        Return $"        <img src=""{Me.VratCestaLogoHTML()}"" alt=""Logo RALRAREX"">"
    End Function
    ''' <summary>
    ''' Builds the folder prefix the caller joins directly to a file name, with no separator added
    ''' by the caller.
    ''' </summary>
    Private Function VratCestaHTML(pPodAdresar As String, pTyp As eTypHtml) As String
        Dim zCesta As String = String.Empty
        If pTyp = eTypHtml.Internet Then
            ' The Internet prefix is the configured link, then reports, then this export's ID. For
            ' Lokalne the prefix stays empty, so Path.Combine returns just the subfolder name,
            ' relative to the folder holding body_local.html.
            zCesta = Path.Combine(Me.ADE.Nastavenia.Global.SchvalovanieLinkHtml, "reports", Me.ID.ToString)
        End If
        ' Path.Combine joins with backslashes; replacing every backslash with a slash turns the
        ' result into a URL-style path.
        zCesta = Retazce.AddBs(Path.Combine(zCesta, pPodAdresar)).Replace("\"c, "/"c)
        Return zCesta
    End Function
    ''' <summary>
    ''' Same join as for the Internet prefix, but without the ID, so one shared logo file is
    ''' expected under reports.
    ''' </summary>
    Private Function VratCestaLogoHTML() As String
        Return Path.Combine(Me.ADE.Nastavenia.Global.SchvalovanieLinkHtml, "reports", "ralrarex_logo_200_60.jpg").Replace("\"c, "/"c)
    End Function
#End Region
End Class
End Namespace
