Imports ObneDor.Fw.Base

' Written from its caller (014 parGlobalne, button "Výpis parametrov": DajParamVypis, then Info.Oznam(InfoParam)):
' the listing of the start parameters the program runs with.
Partial Public Class SpustacieParametreFw

    ''' <summary>The text DajParamVypis made last (empty before).</summary>
    Public Shared InfoParam As String = String.Empty

    ''' <summary>
    ''' Fills InfoParam with the program's command line and the start switches read from it (switch, data environment,
    ''' file or profile, user), in English for an English user interface, else in Slovak.
    ''' </summary>
    Public Shared Sub DajParamVypis(ByVal pJazyk As eTypJazyka)
        Dim en As Boolean = pJazyk = eTypJazyka.EN
        Dim sb As New System.Text.StringBuilder()
        Dim argumenty As String() = Environment.GetCommandLineArgs()
        sb.AppendLine(If(en, "Command line: ", "Príkazový riadok: ") & String.Join(" ", argumenty, 1, Math.Max(argumenty.Length - 1, 0)))
        sb.AppendLine(If(en, "Start switch: ", "Spúšťací parameter: ") & spustanciParam)
        sb.AppendLine(If(en, "Data environment: ", "Dátové prostredie: ") & volaneProstredie)
        sb.AppendLine(If(en, "File / profile: ", "Súbor / profil: ") & volanySubor)
        sb.AppendLine(If(en, "User: ", "Používateľ: ") & If(String.IsNullOrEmpty(volaneMeno), pouzivatel_m, volaneMeno))
        InfoParam = sb.ToString()
    End Sub
End Class
