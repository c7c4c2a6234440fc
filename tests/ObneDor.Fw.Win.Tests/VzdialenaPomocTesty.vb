''' <summary>Remote help (issue 5): the System menu starts the remote-help program from the program's folder (a plain
''' stand-in, stubs/RemoteHelp, put there by the test; the program's folder is the test's own).</summary>
Public Class VzdialenaPomocTesty

    ''' <summary>
    ''' Without the program in the folder the user is refused with its full path; once it is there the menu's choice
    ''' (TeamViewer) starts it, and so does the choice dialog's first option.
    ''' </summary>
    <Fact>
    Public Sub VzdialenaPomoc_SpustiProgramZPriecinkaProgramu()
        Using p As New ShellProstredie()
            Application.DoEvents() ' a quit message left queued by an earlier test's program end is taken
            p.AppData.Cesty.Exe = Path.Combine(p.Adresar, "ObneDor.exe")
            Dim program = Path.Combine(p.Adresar, "ObneDorTeamViewer.exe"), zaznam = Path.Combine(p.Adresar, "ObneDorTeamViewer.log")
            Dim hlasky As New List(Of String)
            DevExpress.XtraEditors.XtraMessageBox.Answer = Function(text, caption, buttons)
                                                               hlasky.Add(text)
                                                               Return DialogResult.OK
                                                           End Function
            Try
                Dim pomoc As New VzdialenaPomoc(p.AppData)
                pomoc.Spust(eVzdialenaPomoc.TeamViewer)
                Assert.Contains(program, Assert.Single(hlasky))

                File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ObneDorTeamViewer.exe"), program)
                pomoc.Spust(eVzdialenaPomoc.TeamViewer)
                Assert.True(Cakaj(Function() File.Exists(zaznam) AndAlso File.ReadAllLines(zaznam).Length = 1))

                Using KedSaOtvori(Of frmVyberVzdialenaPomoc)(Sub(f) Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "cmdSpustit").PerformClick())
                    pomoc.Spust()
                End Using
                Assert.True(Cakaj(Function() File.ReadAllLines(zaznam).Length = 2))
                Assert.Single(hlasky)
            Finally
                DevExpress.XtraEditors.XtraMessageBox.Answer = Nothing
            End Try
        End Using
    End Sub

    Private Shared Function Cakaj(podmienka As Func(Of Boolean)) As Boolean
        Dim koniec = DateTime.Now.AddSeconds(30)
        While DateTime.Now < koniec
            Try
                If podmienka() Then Return True
            Catch ex As IOException
            End Try
            Threading.Thread.Sleep(100)
        End While
        Return False
    End Function
End Class
