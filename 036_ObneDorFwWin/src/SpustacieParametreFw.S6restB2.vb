' Written from its callers (039 modMain before SpustParametre; 014 SpustacieParametreEcoSun's switch handlers):
' the start switches read from the program's command line.
Partial Public Class SpustacieParametreFw

    ''' <summary>The switches SpustParametre names with their colon; any other switch carries the environment after one (-APITBvypis:Prostredie).</summary>
    Private Shared ReadOnly SDvojbodkou As String() = {"-SILENT:", "-RUN:", "-ZASTUP:", "-ZAL:", "-D:"}
    ''' <summary>The switches that start the program for its user (main window, help text); any other is a batch run.</summary>
    Private Shared ReadOnly Interaktivne As String() = {"-SILENT:", "-RUN:", "-ZASTUP:", "-D:", "-?EN", "-HELP"}

    ''' <summary>
    ''' Reads the command line (Environment.GetCommandLineArgs) into the start switches: the first argument that
    ''' begins with "-" is the switch (spustanciParam, e.g. "-rGLS"); a switch written with a colon ("-D:Prostredie",
    ''' "-SILENT:Prostredie") keeps its name up to the colon (a batch switch without it: "-APITBvypis:Prostredie") and gives the text after it as the data environment
    ''' (volaneProstredie). The first plain argument after the switch is the file or profile the switch names
    ''' (volanySubor); without a switch, an existing file named on the command line is the file to open. Returns True when the start must end here: never for a command
    ''' line these rules can read, so the switch handlers (SpustParametre) or the plain start go on.
    ''' </summary>
    Public Function PreverArgumenty() As Boolean
        Dim argumenty As String() = Environment.GetCommandLineArgs()
        spustanciParam = String.Empty
        For i As Integer = 1 To argumenty.Length - 1
            Dim arg As String = If(argumenty(i), String.Empty).Trim()
            If arg.Length = 0 Then Continue For
            ' The scheduled task's form (014 parEFaktura): -rSpustiOdosielanieEFaktur -dp="Prostredie".
            If arg.StartsWith("-dp=", StringComparison.OrdinalIgnoreCase) Then volaneProstredie = arg.Substring(4).Trim(""""c, " "c) : Continue For
            If arg.StartsWith("-") Then
                If spustanciParam.Length > 0 Then Continue For
                Dim dvojbodka As Integer = arg.IndexOf(":"c)
                If dvojbodka > 0 Then
                    spustanciParam = arg.Substring(0, If(SDvojbodkou.Contains(arg.Substring(0, dvojbodka + 1), StringComparer.OrdinalIgnoreCase), dvojbodka + 1, dvojbodka))
                    Dim hodnota As String = arg.Substring(dvojbodka + 1).Trim(""""c, " "c)
                    If hodnota.Length > 0 Then volaneProstredie = hodnota
                Else
                    spustanciParam = arg
                End If
                ' A batch switch runs without a user: Info shows no message (002's BangJoo windows switch it off again).
                Systemove.IsBackgroundProcess = Not Interaktivne.Contains(spustanciParam, StringComparer.OrdinalIgnoreCase)
                ' A batch switch logs in as the program's system user (the task runs under the system account).
                If Systemove.IsBackgroundProcess AndAlso pouzivatel_m.Length = 0 Then pouzivatel_m = "Systém" : pouzivatel_h = "system"
                LogPrikazovehoRiadka.RozpoznanyPrikaz(spustanciParam)
            ElseIf String.IsNullOrEmpty(volanySubor) AndAlso (spustanciParam.Length > 0 OrElse IO.File.Exists(arg)) Then
                volanySubor = arg
            End If
        Next
        Return False
    End Function

End Class
