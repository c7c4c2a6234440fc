' Turns a MailMessage into EML text by driving the framework's non-public mail writer through
' reflection. A MailWriter is built over a memory stream, the message's non-public Send writes
' into it, and Close is called on the writer before the stream bytes are decoded as UTF-8.
' ToEmlFile passes that text to Subory.StrToFile. A failure anywhere in the reflection or writing
' is caught and gives an empty string.
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Net.Mail
Imports System.IO
Imports System.Text

Friend Module ExtensionsMailMessage

    <Extension()>
    Public Sub ToEmlFile(msg As MailMessage, FileName As String)

        Subory.StrToFile(ToEmlString(msg), FileName, False, "")

    End Sub

    <Extension()>
    Public Function ToEmlString(msg As MailMessage) As String

        Try

            Dim assembly As Assembly = GetType(SmtpClient).Assembly
            Dim _mailWriterType As Type = assembly.GetType("System.Net.Mail.MailWriter")
            Using _stream As New MemoryStream()
                Dim _constructor As ConstructorInfo = _mailWriterType.GetConstructor(
                BindingFlags.Instance Or BindingFlags.NonPublic,
                Nothing,
                New Type() {GetType(Stream)}, Nothing)
                Dim _writer As Object = _constructor.Invoke(New Object() {_stream})
                Dim _sendMethod As MethodInfo = (New MailMessage).GetType().GetMethod(
                "Send",
                BindingFlags.Instance Or BindingFlags.NonPublic)
                Dim _closeMethod As MethodInfo = _writer.GetType.GetMethod(
                "Close",
                BindingFlags.Instance Or BindingFlags.NonPublic)
                _sendMethod.Invoke(msg,
                BindingFlags.Instance Or BindingFlags.NonPublic,
                Nothing, New Object() {_writer, True, False}, Nothing)
                _closeMethod.Invoke(_writer,
                BindingFlags.Instance Or BindingFlags.NonPublic,
                Nothing, New Object() {}, Nothing)
                Return Encoding.UTF8.GetString(_stream.ToArray)
            End Using

        Catch ex As Exception

            ' A missing internal type or member fails here too, so callers get empty text rather
            ' than an exception, and ToEmlFile then writes that empty text.
            Return String.Empty

        End Try

    End Function

End Module
