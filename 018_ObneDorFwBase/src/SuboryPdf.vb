Imports System.IO
Imports DevExpress.XtraPrinting

Partial Public Module Subory

    ''' <summary>
    ''' Makes a PDF of a file (as the attachment preview does before showing or joining attachments) and returns
    ''' its path: lCielovySubor, else the file itself when its name ends in .pdf, else the name with ".pdf" added.
    ''' A PDF stays as it is, a picture becomes a page with the picture, a text file pages of its lines; other
    ''' kinds of files cannot be converted here. A PDF made earlier is kept when the file itself is gone.
    ''' </summary>
    Public Function KonvertujNaPdf(ByVal lSubor As String, ByVal lCielovySubor As String) As String
        Dim ciel As String = lCielovySubor
        If String.IsNullOrEmpty(ciel) Then ciel = If(lSubor.EndsWith(".pdf", StringComparison.OrdinalIgnoreCase), lSubor, lSubor & ".pdf")
        If Not File.Exists(lSubor) AndAlso File.Exists(ciel) Then Return ciel
        Dim data As Byte() = File.ReadAllBytes(lSubor)
        If data.Length >= 5 AndAlso Text.Encoding.ASCII.GetString(data, 0, 5) = "%PDF-" Then
            If ciel <> lSubor Then File.WriteAllBytes(ciel, data)
            Return ciel
        End If
        Dim strany As New List(Of Page)
        Dim a4 As New SizeF(827, 1169)
        If JeObrazok(data) Then
            Dim obrazok As Image = New Bitmap(New MemoryStream(data))
            Dim strana As New Page(a4)
            strana.Bricks.Add(New ImageBrick With {.Image = obrazok, .SizeMode = ImageSizeMode.ZoomImage, .Rect = New RectangleF(50, 50, a4.Width - 100, a4.Height - 100)})
            strany.Add(strana)
        ElseIf Array.IndexOf(data, CByte(0)) < 0 Then
            Dim riadky = Text.Encoding.UTF8.GetString(data).Replace(vbCrLf, vbLf).Split(CChar(vbLf))
            Const naStranu As Integer = 60
            For i As Integer = 0 To riadky.Length - 1 Step naStranu
                Dim strana As New Page(a4)
                strana.Bricks.Add(New TextBrick With {.Text = String.Join(vbLf, riadky.Skip(i).Take(naStranu)), .Font = New Font(FontFamily.GenericMonospace, 9.0F),
                                                      .Rect = New RectangleF(50, 50, a4.Width - 100, a4.Height - 100), .WordWrap = False})
                strany.Add(strana)
            Next
        Else
            Throw New NotSupportedException(String.Format("Súbor {0} sa nedá previesť do PDF.", Path.GetFileName(lSubor)))
        End If
        Using ps As New PrintingSystem()
            ps.SetPages(strany)
            ps.ExportToPdf(ciel)
        End Using
        Return ciel
    End Function

    ''' <summary>PNG, JPEG, GIF, BMP or TIFF, by the first bytes of the file.</summary>
    Private Function JeObrazok(data As Byte()) As Boolean
        If data.Length < 4 Then Return False
        Return (data(0) = &H89 AndAlso data(1) = &H50 AndAlso data(2) = &H4E AndAlso data(3) = &H47) OrElse
               (data(0) = &HFF AndAlso data(1) = &HD8) OrElse
               (data(0) = &H47 AndAlso data(1) = &H49 AndAlso data(2) = &H46) OrElse
               (data(0) = &H42 AndAlso data(1) = &H4D) OrElse
               (data(0) = &H49 AndAlso data(1) = &H49 AndAlso data(2) = &H2A) OrElse
               (data(0) = &H4D AndAlso data(1) = &H4D AndAlso data(3) = &H2A)
    End Function

End Module
