' Written from its callers (041 AldeRixData.VratHyperLinkPrilohaUrl(Format), 014 AldeRixExportHTML.ExportUlozPrilohy):
' the attachment's names in the HTML export of a case, where each attachment is saved as a file in the case's folder
' and linked from the case's page.
Partial Public Class tPriloha

    ''' <summary>
    ''' Názov súboru prílohy v adresári nosiča: pôvodný názov skrátený tak, aby s časťou Oid (jedinečnosť medzi prílohami
    ''' nosiča) a príponou mal najviac 40 znakov. Napr. "Zmluva o dielo.pdf" -> "Zmluva o dielo_1a2b3c4d.pdf".
    ''' </summary>
    Public ReadOnly Property NazovSuboruUnique40 As String
        Get
            Dim nazov As String = If(NazovSuboru, String.Empty)
            Dim pripona As String = IO.Path.GetExtension(nazov)
            Dim zaklad As String = IO.Path.GetFileNameWithoutExtension(nazov)
            Dim kod As String = "_" & Oid.ToString("N").Substring(0, 8)
            Dim maxZaklad As Integer = Math.Max(0, 40 - kod.Length - pripona.Length)
            If zaklad.Length > maxZaklad Then zaklad = zaklad.Substring(0, maxZaklad)
            Return zaklad & kod & pripona
        End Get
    End Property

    ''' <summary> Text odkazu na prílohu na HTML stránke nosiča: názov súboru prílohy upravený pre HTML. </summary>
    Public ReadOnly Property NazovSuboruNosiceHTML As String
        Get
            Return System.Net.WebUtility.HtmlEncode(If(NazovSuboru, String.Empty))
        End Get
    End Property

    ''' <summary>
    ''' Názov súboru prílohy pre odkaz (URL) v HTML reporte (014 RALRAREXExportReportSpravcuHTML): pod týmto názvom sa
    ''' príloha uloží aj do adresára reportu. Znaky mimo písmen a číslic bez diakritiky, '.', '-' a '_' sa nahradia
    ''' '_', pridá sa časť Oid (jedinečnosť). Napr. "Zmluva o dielo.pdf" -> "Zmluva_o_dielo_1a2b3c4d.pdf".
    ''' </summary>
    Public ReadOnly Property NazovSuboruUniquePreURL As String
        Get
            Dim nazov As String = If(NazovSuboru, String.Empty)
            Dim pripona As String = System.Text.RegularExpressions.Regex.Replace(IO.Path.GetExtension(nazov), "[^A-Za-z0-9.]", "_")
            Dim zaklad As String = System.Text.RegularExpressions.Regex.Replace(IO.Path.GetFileNameWithoutExtension(nazov), "[^A-Za-z0-9._-]", "_")
            Return zaklad & "_" & Oid.ToString("N").Substring(0, 8) & pripona
        End Get
    End Property

End Class
