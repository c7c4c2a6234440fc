' Wraps the DevExpress HTML editor so its content can be exported and loaded as RTF, takes its
' font size from the session skin outside design mode, and sends image uploads to a folder held in
' session state. Each read of Rtf runs a new export, and ImportHtmlFromRtf replaces the editor
' content.
Imports System.IO
Imports System.Text
Imports DevExpress.Web.ASPxHtmlEditor
Imports ObneDor.Fw.Base


Namespace EcoSun.Web
    Public Class bASPxHtmlEditor
        Inherits DevExpress.Web.ASPxHtmlEditor.ASPxHtmlEditor


        Public Sub New()
            If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
                Me.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(Me)
            End If
        End Sub

        Public ReadOnly Property Rtf As String
            Get
                Return ExportHtmlToRtf()
            End Get
        End Property

        Public Sub ImportHtmlFromRtf(ByVal Rtf As String)
            ' Concatenating with an empty string turns Nothing into an empty string, so the import
            ' always gets a stream, encoded as UTF-8.
            Dim mStream As New MemoryStream(ConvertStringToByteArray("" & Rtf))
            Me.Import(HtmlEditorImportFormat.Rtf, mStream)
        End Sub

        Private Function ExportHtmlToRtf() As String
            Dim mStream As New MemoryStream()
            Me.Export(HtmlEditorExportFormat.Rtf, mStream)
            ' The stream must be rewound, because after Export it sits at its end and ReadToEnd
            ' would return nothing.
            mStream.Position = 0
            Dim sr As New StreamReader(mStream)
            Return sr.ReadToEnd()
        End Function

        Private Function ConvertStringToByteArray(ByVal str As String) As Byte()
            Dim encoding As New UTF8Encoding()
            Return encoding.GetBytes(str)
        End Function

        Private Sub bASPxHtmlEditor_Init(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Init
            ' Session must hold HtmlImageDir by the time Init runs, or ToString on Nothing throws.
            Me.SettingsImageUpload.UploadImageFolder = Me.Page.Session("HtmlImageDir").ToString()
        End Sub
    End Class

End Namespace
