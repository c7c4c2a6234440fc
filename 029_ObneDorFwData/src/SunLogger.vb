' Builds a file logger that appends timestamped lines to a UTF-8 text file. GetLogger passes its
' options to FileLogger, whose constructor fixes the path once: the base name, an optional date
' and/or time suffix after an underscore or space, and the extension, in the given folder or the
' application's log folder. Each line is appended at once by opening and closing the file. A line
' whose write fails stays buffered, and Dispose tries to append the buffered lines again.
Imports System.IO
Imports System.Reflection
Imports System.Text
Imports ObneDor.Fw.Base

Public Module SunLogger
  Public Function GetLogger(appData As AplikaciaData, Optional fileName As String = "LogSubor", Optional postfixtime As Boolean = True, Optional postfixDate As Boolean = True, Optional oddelovatPodciarknikom As Boolean = True,
    Optional filePostfix As String = "txt", Optional dir As String = "") As IFileLogger

    Return New FileLogger(appData, fileName, postfixtime, postfixDate, oddelovatPodciarknikom, filePostfix, dir)
  End Function


  Private Class FileLogger
    Implements IFileLogger
    Private ReadOnly mFilePathName As String
    Private ReadOnly lines As New List(Of String)
    Private hasContent As Boolean = False

    ReadOnly Property FilePathName As String Implements IFileLogger.FilePathName
      Get
        ' Stays empty until at least one write has succeeded, so callers only get a path to a file
        ' this logger actually wrote to.
        Return If(hasContent, Me.mFilePathName, String.Empty)
      End Get
    End Property

    Sub New(appData As AplikaciaData, fileName As String, Optional postfixtime As Boolean = True, Optional postfixDate As Boolean = True,
      Optional oddelovatPodciarknikom As Boolean = True, Optional filePostfix As String = "txt", Optional dir As String = "")

      dim lFileName As String = fileName
      dim lPostfix As String = "_"
      ' ak nechceme podciarkovnik
      if oddelovatPodciarknikom = FALSE then lPostfix = " "

      ' With the defaults, the name becomes "LogSubor_ddMMyyyyHHmmss.txt". With time only it
      ' becomes "LogSubor_HHmmss.txt", and with neither flag it stays "LogSubor.txt".
      if postfixtime AndAlso postfixDate Then
        lFileName &= $"{lPostfix}{DateTime.Now:ddMMyyyyHHmmss}"
      ElseIf postfixtime Then
        lFileName &= $"{lPostfix}{DateTime.Now:HHmmss}"
      elseif postfixDate Then
        lFileName &= $"{lPostfix}{DateTime.Now:ddMMyyyy}"
      End if

      ' An empty folder argument falls back to the log folder derived from appData.
      if dir.IsEmpty() Then
        ' doplnenie cesty LOG podla naz nazvu AppDir v logoch
        dir = DataSpolFun.dajCestuLogu(appData, String.Empty)
      End If

      Me.mFilePathName = Path.Combine(dir, string.Format("{0}.{1}", lFileName, filePostfix))
    End Sub

    Private Sub WriteLine(line As String)

      ' Buffered before the write so that the line survives for Dispose if opening or writing the
      ' file throws.
      lines.Add(line)
      Try
        ' Opened in append mode for each line, so the file is not held open between calls and
        ' earlier content is kept.
        Using writer As New StreamWriter(Me.mFilePathName, true, Encoding.UTF8)
          writer.WriteLine(line)
        End Using
        lines.Clear()

        hasContent = true
      Catch ex As Exception
        Debug.WriteLine(ex)
      End Try

    End Sub

    Public Sub ReportError(message As String) Implements ILogger.ReportError
      Me.WriteLine(string.Format("{0}, Chyba: {1}", DateTime.Now, message))
    End Sub

    Sub ReportInfo(message As String) Implements ILogger.ReportInfo
      Me.WriteLine(string.Format("{0}, {1}", DateTime.Now, message))
    End Sub

    Public Sub ReportError(ex As Exception) Implements ILogger.ReportError
      Me.ReportError(ex.Message)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
      ' An empty buffer means every line was already written, so there is nothing to flush.
      If lines.Count <= 0 Then Return
      Try
        Using writer As New StreamWriter(Me.mFilePathName, true, Encoding.UTF8)
          dim e As List(Of String).Enumerator = lines.GetEnumerator
          Try
            Do While e.MoveNext
              Dim line As String = e.Current
              writer.WriteLine(line)
            Loop
          Finally
            e.Dispose()
          End Try
        End Using
        lines.Clear()
      Catch ex As Exception
        Debug.WriteLine(ex)
      End Try
    End Sub
  End Class
End Module
