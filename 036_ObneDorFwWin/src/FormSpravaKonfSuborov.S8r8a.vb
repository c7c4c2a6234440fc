' Session 8 (group r8a): the list FormImportHeliosParametre (014) offers as the configuration file that
' keeps its connection.
Partial Public Class FormSpravaKonfSuborov

    ''' <summary>The names of all configuration files of the folder (*.dat, *.cfg), as the list shows them.</summary>
    Public Function VratZoznamAllKonfigSuborov() As String()
        If Not IO.Directory.Exists(Adresar) Then Return New String() {}
        Return IO.Directory.GetFiles(Adresar, "*.dat").Concat(IO.Directory.GetFiles(Adresar, "*.cfg")).OrderBy(Function(s) s).Select(Function(s) IO.Path.GetFileName(s)).ToArray()
    End Function

End Class
