Imports System.IO
Imports Saxon.Api
Imports ObneDor.Fw.Base

Public Class EFakturaNahlad

    ''' XSL na vykreslenie eFaktúry.
    Const XslNazovSuboru As String = "ubl-xml-html-format.xsl"

    ''' Opens the default app for editing XML attachment.
    ''' Return type (success, error message).
    Public Shared Function OtvorXmlVDefaultEditore(ADE As AplikaciaDataEcosun, priloha As tPrilohaRocna) As (Boolean, String)
        ' Failures never propagate; they are logged and returned as (False, message) for the
        ' caller to show.
        Try
            ' A missing attachment is an expected case, so it returns a message without logging.
            If priloha Is Nothing Then
                Return (False, "Záznam nemá žiadnu XML prílohu na otvorenie")
            End If
            Dim fiDoc As FileInfo = priloha.UlozSuborDoTemp()
            Systemove.OtvorSubor(fiDoc.FullName)
            Return (True, String.Empty)
        Catch ex As Exception
            ObneDor.Fw.Data.GlobalDataError.WriteErrorLog(ex, ADE)
            Return (False, $"Zlyhalo otvorenie XML: {ex.Message}")
        End Try
    End Function

    ''' Shows a preview of eInvoice HTML using the attached XML.
    ''' Return type (success, error message).
    Public Shared Function ZobrazNahladXML(ADE As AplikaciaDataEcosun, priloha As tPrilohaRocna) As (Boolean, String)
        Try
            Dim html As String = VytvorHtmlNahlad(ADE, priloha)
            ' UseShellExecute makes the shell open the .html file in its default viewer instead of
            ' running it.
            Process.Start(New ProcessStartInfo(html) With {.UseShellExecute = True})
            Return (True, String.Empty)
        Catch ex As Exception
            ObneDor.Fw.Data.GlobalDataError.WriteErrorLog(ex, ADE)
            Return (False, $"Chyba pri zobrazovaní náhľadu eFaktúry z XML. {vbCrLf}{ex.Message}")
        End Try
    End Function

    ''' Saxon HE (10.9). Use 11.0 (requires both code and setting changing project target to .NET Framework 4.7.2)
    ''' Note: 11.0 cannot be used in .NET Framework 4.6.2, which is a minimum for EcoSun
    ''' Creates HTML preview of e-Invoice based on the XML attachment and the XSL file.
    ''' Throws an exception if anything goes wrong.
    Public Shared Function VytvorHtmlNahlad(ADE As AplikaciaDataEcosun, priloha As tPrilohaRocna) As String
        ' The null-conditional lets this run before the checks; a missing attachment is reported
        ' only after ADE and the XSL file pass.
        Dim db() As Byte = priloha?.Data
        If ADE Is Nothing Then Throw New ArgumentNullException(NameOf(ADE))
        Dim xsl As String = Path.Combine(ADE.Cesty.DefaultDir(Cesty.eTypDefault.InstalacnyAdr, EnumDefDir.Sablony), XslNazovSuboru)
        If Not File.Exists(xsl) Then Throw New FileNotFoundException("Nebol nájdený .XSL na vykreslenie eFaktúry.", xsl)
        If priloha Is Nothing Then Throw New InvalidDataException("Záznam nemá žiadnu XML prílohu na zobrazenie.")
        If db Is Nothing OrElse db.Length = 0 Then Throw New InvalidDataException("Žiadne dáta na zobrazenie.")

        ' Temp HTML cannot be written to the plugin path (Program Files), so it's put to the user's private path.
        Dim sHtml As String = Path.Combine(Path.GetTempPath(), $"{Path.GetRandomFileName()}.html")
        Dim saxonProcessor As New Processor()

        ' Set on the processor before the compiler is created, so these limits cover both
        ' compiling the XSL and running the transform.
        saxonProcessor.SetProperty(Feature(Of String).ALLOWED_PROTOCOLS, "none")
        saxonProcessor.SetProperty(Feature(Of Boolean).ALLOW_EXTERNAL_FUNCTIONS, False)
        ' Elements that may reference external data 
        ' (xslt:import or xslt:include) will be treated as 
        ' references to external XSLT code and references 
        ' to URIs that may access entity content (such 
        ' as system entities referred to in the document type 
        ' declaration) will be treated as references to external 
        ' data

        Dim compiler As XsltCompiler = saxonProcessor.NewXsltCompiler()
        Dim executable As XsltExecutable = compiler.Compile(New Uri(Path.GetFullPath(xsl)))
        Dim transformer As XsltTransformer = executable.Load()

        Using xmlStream As New MemoryStream(db)
            ' The base URI is the XSL path, so relative references resolve against the templates
            ' folder.
            transformer.SetInputStream(xmlStream, New Uri(Path.GetFullPath(xsl)))

            Using htmlStream As FileStream = File.Create(sHtml)
                Dim htmlSerializer As Serializer = saxonProcessor.NewSerializer(htmlStream)

                htmlSerializer.SetOutputProperty(Serializer.METHOD, "html")
                htmlSerializer.SetOutputProperty(Serializer.INDENT, "yes")

                Dim dest As XmlDestination = htmlSerializer
                ' Runs inside both Using blocks, so the HTML file is complete and closed before
                ' its path is returned.
                transformer.Run(dest)
            End Using
        End Using

        Return sHtml
    End Function

End Class
