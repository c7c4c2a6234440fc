' Builds an EML draft from MailParam and opens it in the packaged Outlook for Windows app, where
' the user sends it by hand. PripravKoncept first locates olk.exe through the Windows package
' APIs. It then serializes the message with System.Net.Mail, rewrites the headers and writes the
' file to a fresh name. Last, it launches the app on that file. Every failure is caught and
' returned as a KonceptMailContext with an error message, never thrown. That context keeps a copy
' of the EML without the draft marker, which SaveMail can later write elsewhere.
Imports System.Net.Mail
Imports System.Net.Mime
Imports System.Text
Imports System.Collections.Specialized
Imports System.Text.RegularExpressions

Public Class MailyNovyOutlook

  ''' <summary>
  ''' Result of one draft preparation: an empty error text means success, and Eml is empty when the
  ''' failure happened before the EML was built.
  ''' </summary>
  Public Class KonceptMailContext
    Implements IMailContext

    Private ReadOnly chyba As String
    Private ReadOnly odosielatel As String

    ''' <summary>
    ''' Holds the prepared EML with its X-Unsent line removed, so a saved copy is not opened as a
    ''' draft.
    ''' </summary>
    Public ReadOnly Property Eml As String

    Friend Sub New(pChyba As String, pOdosielatel As String, pEml As String)
      chyba = pChyba
      odosielatel = pOdosielatel
      _Eml = pEml
    End Sub

    Public ReadOnly Property Status As Boolean Implements IMailContext.Status
      Get
        Return String.IsNullOrEmpty(chyba)
      End Get
    End Property

    Public Function GetErrorMessage() As String Implements IMailContext.GetErrorMessage
      Return chyba
    End Function

    Public Function GetSenderEmailAddress() As String Implements IMailContext.GetSenderEmailAddress
      Return odosielatel
    End Function

    Public Sub SaveMail(pathName As String, fileName As String) Implements IMailContext.SaveMail
      ' Nothing to save when preparation failed before the EML existed.
      If String.IsNullOrEmpty(Eml) Then Exit Sub
      IO.Directory.CreateDirectory(pathName)
      ' Creates the folder on demand and writes through Kodovanie, which is UTF-8 without a byte
      ' order mark.
      IO.File.WriteAllText(IO.Path.Combine(pathName, fileName & ".eml"), Eml, Kodovanie)
    End Sub

  End Class

  ''' <summary>
  ''' Package family name queried by VratCestuAplikacie to enumerate installed packages of the app.
  ''' </summary>
  Private Const RodinaBalika As String = "Microsoft.OutlookForWindows_8wekyb3d8bbwe"
  Private Const NedostatocnyBuffer As Integer = 122
  ''' <summary>
  ''' The False argument suppresses the BOM, so the file starts directly with the first header.
  ''' </summary>
  Private Shared ReadOnly Kodovanie As New UTF8Encoding(False)

  ''' <summary>
  ''' Production entry point; it wires in the real app lookup and launcher, while PripravKoncept
  ''' takes them as delegates so both can be replaced.
  ''' </summary>
  Public Shared Function Priprav(mailParam As MailParam, pOdosielatel As String, pAdresar As String, pNaPozadi As Boolean) As KonceptMailContext
    Return PripravKoncept(mailParam, pOdosielatel, pAdresar, pNaPozadi, AddressOf VratCestuAplikacie, AddressOf OtvorKoncept)
  End Function

  Friend Shared Function PripravKoncept(mailParam As MailParam, pOdosielatel As String, pAdresar As String, pNaPozadi As Boolean, pNajdiOutlook As Func(Of String), pOtvor As Action(Of String, String)) As KonceptMailContext
    Dim bcc As String = String.Empty
    Try
      ' The new app cannot send unattended, so background or non-interactive calls fail at once
      ' without writing any file.
      If pNaPozadi OrElse Not Environment.UserInteractive Then
        Throw New InvalidOperationException("Nový Outlook vyžaduje ručné odoslanie v otvorenom okne. Pre odosielanie na pozadí nastavte SMTP, Google Mail alebo Microsoft 365.")
      End If
      ' Locating the app before building the EML means a missing installation fails before
      ' attachments are read or files are written.
      Dim aplikacia = pNajdiOutlook()
      Dim eml = VytvorEml(mailParam, pOdosielatel)
      ' Despite its name, bcc here receives the whole EML minus the draft marker; it becomes the
      ' context's Eml.
      bcc = BezHlaviciek(eml, {"X-Unsent"})
      IO.Directory.CreateDirectory(pAdresar)
      ' A GUID name without dashes keeps concurrent drafts in the same folder from overwriting
      ' each other.
      Dim subor = IO.Path.Combine(pAdresar, Guid.NewGuid().ToString("N") + ".eml")
      IO.File.WriteAllText(subor, eml, Kodovanie)
      pOtvor(aplikacia, subor)
      Return New KonceptMailContext(String.Empty, If(pOdosielatel, String.Empty), bcc)
    Catch ex As Exception
      ' Any exception, including address parse errors and missing attachments, becomes a failed
      ' context; bcc is still empty if the failure came before it was assigned.
      Return New KonceptMailContext("Nepodarilo sa pripraviť správu v novom Outlooku. " & ex.Message, If(pOdosielatel, String.Empty), bcc)
    End Try
  End Function

  ''' <summary>
  ''' Serializes MailParam into EML text marked as unsent. A missing sender still yields a valid
  ''' message because a placeholder From is used and later removed.
  ''' </summary>
  Public Shared Function VytvorEml(mailParam As MailParam, pOdosielatel As String) As String
    If mailParam Is Nothing Then Throw New ArgumentNullException(NameOf(mailParam))

    Using mail As New MailMessage
      mail.From = New MailAddress(If(String.IsNullOrWhiteSpace(pOdosielatel), "ecosun@localhost", pOdosielatel), If(mailParam.OdosMeno, String.Empty), Encoding.UTF8)
      PridajAdresy(mail.To, mailParam.AdresaKomu)
      PridajAdresy(mail.CC, mailParam.AdresaKopia)
      PridajAdresy(mail.Bcc, mailParam.AdresaSkrytaKopia)
      ' Line breaks would fold or break the Subject header, so each CR and LF becomes a space.
      mail.Subject = If(mailParam.Predmet, String.Empty).Replace(vbCr, " ").Replace(vbLf, " ")
      mail.SubjectEncoding = Encoding.UTF8
      mail.HeadersEncoding = Encoding.UTF8
      mail.BodyEncoding = Encoding.UTF8
      mail.BodyTransferEncoding = TransferEncoding.Base64
      PripravTelo(mail, mailParam.Telo, mailParam.FormatTelo)
      ' Any importance other than Low or High maps to Normal.
      mail.Priority = If(mailParam.MailImportance = eMailyImportance.Low, MailPriority.Low, If(mailParam.MailImportance = eMailyImportance.High, MailPriority.High, MailPriority.Normal))
      If mailParam.Prilohy IsNot Nothing Then
        For Each priloha In mailParam.Prilohy
          If priloha Is Nothing Then Continue For
          If Not IO.File.Exists(priloha.FullName) Then Throw New IO.FileNotFoundException("Príloha neexistuje: " & priloha.Name, priloha.FullName)
          ' The open file stream is owned by the attachment and is released when the Using block
          ' disposes the message.
          Dim attachment As New Attachment(IO.File.OpenRead(priloha.FullName), New ContentType(Web.MimeMapping.GetMimeMapping(priloha.Name)))
          NastavNazovPrilohy(attachment.ContentType.Parameters, "name", priloha.Name)
          NastavNazovPrilohy(attachment.ContentDisposition.Parameters, "filename", priloha.Name)
          mail.Attachments.Add(attachment)
        Next
      End If

      ' Later header parsing needs the CRLF CRLF separator in this text; an empty result is
      ' treated as failure.
      Dim eml = mail.ToEmlString()
      If String.IsNullOrEmpty(eml) Then Throw New InvalidOperationException("Nepodarilo sa vytvoriť EML správu.")

      Dim bcc As String = String.Empty
      ' Blind copies are rebuilt as the To header of a throwaway message, so names and addresses
      ' come out encoded the same way as the visible recipients.
      If mail.Bcc.Count > 0 Then
        Using bccMail As New MailMessage
          bccMail.From = mail.From
          For Each adresa In mail.Bcc
            bccMail.To.Add(adresa)
          Next
          bcc = VratHlavicku(bccMail.ToEmlString(), "To")
          If String.IsNullOrEmpty(bcc) Then Throw New InvalidOperationException("Nepodarilo sa vytvoriť skryté kópie správy.")
        End Using
      End If

      ' Transport headers and the message ID are dropped. X-Unsent is also removed here so the
      ' marker added at the end appears only once.
      Dim hlavicky As New List(Of String) From {"X-Sender", "X-Receiver", "Message-ID", "X-Unsent", "Bcc"}
      If String.IsNullOrWhiteSpace(pOdosielatel) Then hlavicky.Add("From")
      eml = BezHlaviciek(eml, hlavicky.ToArray())
      ' Takes everything after the first colon, which ends the "To" name, and prepends it as a Bcc
      ' header.
      If bcc.Length > 0 Then eml = "Bcc:" & bcc.Substring(bcc.IndexOf(":"c) + 1) & vbCrLf & eml

      Return "X-Unsent: 1" & vbCrLf & eml
    End Using
  End Function

  ''' <summary>
  ''' Sets the body on mail. RTF is first converted to HTML. Inline data-URI images are turned into
  ''' linked resources referenced by cid.
  ''' </summary>
  Private Shared Sub PripravTelo(mail As MailMessage, telo As String, format As eMailyFormatTela)
    telo = If(telo, String.Empty)
    ' EmbedImages makes the exported HTML carry pictures as data URIs, which the regex below then
    ' extracts.
    If format = eMailyFormatTela.Rtf Then
      Using veditor As New DevExpress.XtraRichEdit.RichEditDocumentServer
        veditor.RtfText = telo
        veditor.Options.Export.Html.EmbedImages = True
        telo = veditor.HtmlText
      End Using
      format = eMailyFormatTela.Html
    End If

    ' Plain text needs no image handling and is assigned as is.
    mail.IsBodyHtml = format = eMailyFormatTela.Html
    If Not mail.IsBodyHtml Then
      mail.Body = telo
      Exit Sub
    End If

    ' Keyed by the full data URI with ordinal comparison, so repeated identical images share one
    ' resource and one content ID.
    Dim linkedResources As New Dictionary(Of String, LinkedResource)(StringComparer.Ordinal)
    Try
      ' The backreference requires the closing quote to match the opening one. Only base64 image
      ' data URIs inside src attributes are replaced.
      Dim upravene_telo = Regex.Replace(telo,
        "(?<prefix>\bsrc\s*=\s*)(?<quote>[""'])(?<uri>data:(?<mime>image/[a-z0-9.+-]+);base64,(?<data>[^""']*))\k<quote>",
        Function(m) VlozObrazok(m, linkedResources),
        RegexOptions.IgnoreCase)
      ' Without embedded images the original HTML is used directly, with no alternate view.
      If linkedResources.Count = 0 Then
        mail.Body = telo
        Exit Sub
      End If

      ' With images, the HTML goes into an alternate view carrying the resources. The main body is
      ' left empty and marked non-HTML so only that view holds the HTML.
      Dim alternateView As AlternateView = AlternateView.CreateAlternateViewFromString(upravene_telo, Encoding.UTF8, MediaTypeNames.Text.Html)
      mail.AlternateViews.Add(alternateView)
      For Each resource In linkedResources.Values
        alternateView.LinkedResources.Add(resource)
      Next
      mail.Body = String.Empty
      mail.IsBodyHtml = False
    Catch
      For Each resource In linkedResources.Values
        resource.Dispose()
      Next
      Throw
    End Try
  End Sub

  ''' <summary>
  ''' Regex callback: creates or reuses a LinkedResource for the matched data URI and returns the
  ''' src attribute rewritten. For example, src="data:image/png;base64,..." becomes src="cid:" plus
  ''' a 32-digit hex ID, keeping the original quote character.
  ''' </summary>
  Private Shared Function VlozObrazok(m As Match, zdroje As Dictionary(Of String, LinkedResource)) As String
    Dim uri = m.Groups("uri").Value
    Dim resource As LinkedResource = Nothing
    If Not zdroje.TryGetValue(uri, resource) Then
      resource = New LinkedResource(New IO.MemoryStream(Convert.FromBase64String(m.Groups("data").Value)), m.Groups("mime").Value) With {
        .ContentId = Guid.NewGuid().ToString("N"),
        .TransferEncoding = TransferEncoding.Base64
      }
      zdroje.Add(uri, resource)
    End If
    Return m.Groups("prefix").Value & m.Groups("quote").Value & "cid:" & resource.ContentId & m.Groups("quote").Value
  End Function

  ''' <summary>
  ''' Writes a file name as RFC 2231 extended parameters (name*0*, name*1*, ...). Each piece holds
  ''' at most 60 characters of the percent-encoded UTF-8 value.
  ''' </summary>
  Private Shared Sub NastavNazovPrilohy(parametre As StringDictionary, nazov As String, hodnota As String)
    ' Example: "č" escapes to "%C4%8D", so zbyva is "utf-8''%C4%8D". At 13 characters it fits in
    ' the single parameter name*0*.
    Dim zbyva = "utf-8''" & Uri.EscapeDataString(hodnota)
    Dim index = 0
    While zbyva.Length > 0
      Dim dlzka = Math.Min(60, zbyva.Length)
      ' A cut must not land inside a %XX escape, so the length is pulled back when a '%' sits in
      ' the last one or two kept positions.
      If dlzka < zbyva.Length Then
        If zbyva(dlzka - 1) = "%"c Then
          dlzka -= 1
        ElseIf dlzka > 1 AndAlso zbyva(dlzka - 2) = "%"c Then
          dlzka -= 2
        End If
        ' A byte with top bits 10 (for example 0x8D, since 0x8D And 0xC0 = 0x80) continues a UTF-8
        ' character. Cutting before it is pulled back 3 characters at a time until the lead byte
        ' (such as 0xC4) starts the next piece.
        While zbyva(dlzka) = "%"c AndAlso (Convert.ToByte(zbyva.Substring(dlzka + 1, 2), 16) And &HC0) = &H80
          dlzka -= 3
        End While
      End If
      parametre(nazov & "*" & index.ToString(Globalization.CultureInfo.InvariantCulture) & "*") = zbyva.Substring(0, dlzka)
      zbyva = zbyva.Substring(dlzka)
      index += 1
    End While
  End Sub

  Private Shared Sub PridajAdresy(ciel As MailAddressCollection, adresy As String())
    If adresy Is Nothing Then Exit Sub
    For Each adresy_text In adresy
      If String.IsNullOrWhiteSpace(adresy_text) Then Continue For
      Dim buffer As New StringBuilder
      Dim v_uvodzovkach = False
      Dim escape = False
      For Each c In adresy_text
        If c = ";"c AndAlso Not v_uvodzovkach Then
          If buffer.ToString().Trim().Length > 0 Then ciel.Add(buffer.ToString().Trim())
          buffer.Clear()
        Else
          buffer.Append(c)
          ' A quote preceded by an unescaped backslash does not toggle the quoted state.
          If c = """"c AndAlso Not escape Then v_uvodzovkach = Not v_uvodzovkach
        End If
        ' Escape is set only by a backslash that is not itself escaped, so \\ cancels out.
        escape = (c = "\"c AndAlso Not escape)
      Next
      If buffer.ToString().Trim().Length > 0 Then ciel.Add(buffer.ToString().Trim())
    Next
  End Sub

  ''' <summary>
  ''' Returns the named header with its folded continuation lines joined by CRLF, matched
  ''' case-insensitively. It returns an empty string when the header is absent.
  ''' </summary>
  Private Shared Function VratHlavicku(eml As String, nazov As String) As String
    Dim koniec_hlaviciek = eml.IndexOf(vbCrLf & vbCrLf, StringComparison.Ordinal)
    If koniec_hlaviciek < 0 Then Throw New InvalidOperationException("EML nemá platné MIME hlavičky.")

    Dim hlavicka As New StringBuilder
    Dim v_hlavicke = False
    For Each riadok In eml.Substring(0, koniec_hlaviciek).Split({vbCrLf}, StringSplitOptions.None)
      ' Lines starting with a space or tab continue the previous header, so they keep the current
      ' in-header state.
      If Not riadok.StartsWith(" ", StringComparison.Ordinal) AndAlso Not riadok.StartsWith(vbTab, StringComparison.Ordinal) Then
        v_hlavicke = riadok.StartsWith(nazov & ":", StringComparison.OrdinalIgnoreCase)
      End If
      If v_hlavicke Then
        If hlavicka.Length > 0 Then hlavicka.Append(vbCrLf)
        hlavicka.Append(riadok)
      End If
    Next
    Return hlavicka.ToString()
  End Function

  ''' <summary>
  ''' Removes the named headers, including their folded lines, and returns the rest of the header
  ''' block, the blank separator line and the unchanged body.
  ''' </summary>
  Private Shared Function BezHlaviciek(eml As String, nazvy As String()) As String
    Dim koniec_hlaviciek = eml.IndexOf(vbCrLf & vbCrLf, StringComparison.Ordinal)
    If koniec_hlaviciek < 0 Then Throw New InvalidOperationException("EML nemá platné MIME hlavičky.")

    Dim vystup As New StringBuilder
    Dim preskocit = False
    For Each riadok In eml.Substring(0, koniec_hlaviciek).Split({vbCrLf}, StringSplitOptions.None)
      ' A header line without a colon is compared as a whole; continuation lines inherit the skip
      ' decision of their header.
      If Not riadok.StartsWith(" ", StringComparison.Ordinal) AndAlso Not riadok.StartsWith(vbTab, StringComparison.Ordinal) Then
        Dim dvojbodka = riadok.IndexOf(":"c)
        Dim hlavicka = If(dvojbodka < 0, riadok, riadok.Substring(0, dvojbodka))
        preskocit = Array.Exists(nazvy, Function(h) String.Equals(h, hlavicka, StringComparison.OrdinalIgnoreCase))
      End If

      If Not preskocit Then
        vystup.Append(riadok).Append(vbCrLf)
      End If
    Next

    ' The 4 skips the CRLF CRLF separator, which is re-added by the preceding Append.
    Return vystup.Append(vbCrLf).Append(eml.Substring(koniec_hlaviciek + 4)).ToString()
  End Function

  ''' <summary>
  ''' Finds olk.exe in the first installed package of the family whose install path contains it, and
  ''' throws if none is found. The package API uses a two-call pattern: sizes first, then data.
  ''' </summary>
  Public Shared Function VratCestuAplikacie() As String
    Dim pocet As UInt32 = 0
    Dim dlzka As UInt32 = 0
    ' With null buffers the call reports the package count and needed character count; a
    ' NedostatocnyBuffer result is the expected outcome here.
    Dim chyba = GetPackagesByPackageFamily(RodinaBalika, pocet, IntPtr.Zero, dlzka, IntPtr.Zero)
    If chyba <> 0 AndAlso chyba <> NedostatocnyBuffer Then Throw New ComponentModel.Win32Exception(chyba)
    If pocet = 0 Then Throw New InvalidOperationException("Nový Outlook nie je nainštalovaný pre aktuálneho používateľa Windows.")

    Dim nazvyPtr = Runtime.InteropServices.Marshal.AllocHGlobal(CInt(pocet) * IntPtr.Size)
    Dim bufferPtr As IntPtr = IntPtr.Zero
    Try
      ' The buffer length is counted in UTF-16 characters, hence 2 bytes each.
      bufferPtr = Runtime.InteropServices.Marshal.AllocHGlobal(CInt(dlzka) * 2)
      chyba = GetPackagesByPackageFamily(RodinaBalika, pocet, nazvyPtr, dlzka, bufferPtr)
      If chyba <> 0 Then Throw New ComponentModel.Win32Exception(chyba)

      For index As Integer = 0 To CInt(pocet) - 1
        Dim nazovPtr As IntPtr = Runtime.InteropServices.Marshal.ReadIntPtr(nazvyPtr, index * IntPtr.Size)
        Dim nazov = Runtime.InteropServices.Marshal.PtrToStringUni(nazovPtr)
        Dim pathLength As UInt32 = 0
        ' Asking with a null builder only obtains the path length; any other result skips this
        ' package.
        chyba = GetPackagePathByFullName(nazov, pathLength, Nothing)
        If chyba <> NedostatocnyBuffer Then Continue For
        Dim path As New StringBuilder(CInt(pathLength))
        If GetPackagePathByFullName(nazov, pathLength, path) = 0 Then
          Dim subor = IO.Path.Combine(path.ToString(), "olk.exe")
          If IO.File.Exists(subor) Then Return subor
        End If
      Next
    Finally
      If bufferPtr <> IntPtr.Zero Then Runtime.InteropServices.Marshal.FreeHGlobal(bufferPtr)
      Runtime.InteropServices.Marshal.FreeHGlobal(nazvyPtr)
    End Try
    Throw New InvalidOperationException("Nepodarilo sa nájsť aplikáciu Nový Outlook. Skontrolujte jej inštaláciu.")
  End Function

  Private Shared Sub OtvorKoncept(aplikacia As String, subor As String)
    ' The full path is quoted so spaces in the draft folder stay one argument.
    Dim spravaUri = """" & IO.Path.GetFullPath(subor) & """"
    Dim parametre As New ProcessStartInfo(aplikacia, spravaUri) With {.UseShellExecute = True}
    ' The Using only releases the process handle; the call does not wait for the app.
    Using Process.Start(parametre)
    End Using
  End Sub

  <Runtime.InteropServices.DllImport("kernel32.dll", CharSet:=Runtime.InteropServices.CharSet.Unicode, ExactSpelling:=True)>
  Private Shared Function GetPackagesByPackageFamily(packageFamilyName As String, ByRef count As UInt32, packageFullNames As IntPtr, ByRef bufferLength As UInt32, buffer As IntPtr) As Integer
  End Function

  <Runtime.InteropServices.DllImport("kernel32.dll", CharSet:=Runtime.InteropServices.CharSet.Unicode, ExactSpelling:=True)>
  Private Shared Function GetPackagePathByFullName(packageFullName As String, ByRef pathLength As UInt32, path As Text.StringBuilder) As Integer
  End Function

End Class
