''' <summary>
''' Updates (issue 5): the check the System menu's "check for updates" runs (AktualizaciaZWebu), reading the version
''' files from the download address - here a local folder holding them - and the update window it opens.
''' </summary>
Public Class AktualizaciaTesty

    ''' <summary>The download folder with the update, upgrade and beta version files (VFPData/sw_download/verzia).</summary>
    Private Shared Sub Zverejni(p As ShellProstredie, update As String, upgrade As String)
        Dim web = Path.Combine(p.Adresar, "download")
        Directory.CreateDirectory(web)
        Dim s = p.AppData.SpolocneAppData
        s.wwwDownload = web
        s.UpdateXml = "update.xml" : s.UpgradeXml = "upgrade.xml" : s.UpgradeXmlBeta = "upgrade_beta.xml"
        For Each x In {("update.xml", update), ("upgrade.xml", upgrade), ("upgrade_beta.xml", upgrade)}
            File.WriteAllText(Path.Combine(web, x.Item1), $"<VFPData><sw_download><verzia>{x.Item2}</verzia></sw_download></VFPData>")
        Next
    End Sub

    ''' <summary>The version the check compares with (the data framework's, as WebVerzia reads it).</summary>
    Private Shared ReadOnly Property Nasa As Version
        Get
            Return GetType(WebVerzia).Assembly.GetName().Version
        End Get
    End Property

    ''' <summary>A higher upgrade on the download address: the update window opens, says a newer version was found and names it.</summary>
    <Fact>
    Public Sub KontrolaAktualizacie_NovsiaVerzia_OtvoriOknoAktualizacie()
        Using p As New ShellProstredie()
            p.PrihlasSTabulkami()
            Dim nova = $"{Nasa.Major + 1}.0.0"
            Zverejni(p, $"{Nasa.Major}.{Nasa.Minor}.{Nasa.Build}", nova)
            Dim naWebe As String = Nothing, uvod As String = Nothing
            Using kontrola As New AktualizaciaZWebu(p.AppWin)
                kontrola.KontrolaAktualizacieZobrazForm()
                Assert.Null(kontrola.WebVerzia.Chyba)
                Assert.True(kontrola.WebVerzia.VyssiaVerziaAkoAktualna)
            End Using
            Dim okno = Application.OpenForms.OfType(Of Aktualizacia)().Single()
            Try
                Application.DoEvents()
                naWebe = Prvok(Of bTextEdit)(okno, "BTextEditVerziaNaWebe").Text
                uvod = Prvok(Of bLabelControl)(okno, "BLabelControlUvodnyText").Text
            Finally
                okno.Close()
            End Try
            Assert.Equal($"{nova} Upgrade", naWebe)
            Assert.StartsWith("Na webe bola zistená novšia", uvod)
        End Using
    End Sub

    ''' <summary>
    ''' Asked from the menu with the same version on the download address, the window opens and tells the version in
    ''' use is current; a download address that does not answer is reported as the check's error, and no window opens.
    ''' </summary>
    <Fact>
    Public Sub KontrolaAktualizacie_RovnakaVerziaAleboChyba()
        Using p As New ShellProstredie()
            p.PrihlasSTabulkami()
            Dim verzia = $"{Nasa.Major}.{Nasa.Minor}.{Nasa.Build}"
            Zverejni(p, verzia, verzia)
            Dim hlasky As New List(Of String)
            DevExpress.XtraEditors.XtraMessageBox.Answer = Function(text, caption, buttons)
                                                               hlasky.Add(text)
                                                               Return DialogResult.OK
                                                           End Function
            Try
                Using kontrola As New AktualizaciaZWebu(p.AppWin)
                    kontrola.KontrolaAktualizacieZobrazForm()
                    Assert.False(kontrola.WebVerzia.VyssiaVerziaAkoAktualna)
                End Using
                Dim okno = Application.OpenForms.OfType(Of Aktualizacia)().Single()
                Dim uvod As String
                Try
                    Application.DoEvents()
                    uvod = Prvok(Of bLabelControl)(okno, "BLabelControlUvodnyText").Text
                Finally
                    okno.Close()
                End Try
                Assert.StartsWith("Používaná verzia", uvod)
                Assert.Empty(hlasky)

                p.AppData.SpolocneAppData.wwwDownload = Path.Combine(p.Adresar, "neexistuje")
                Using kontrola As New AktualizaciaZWebu(p.AppWin)
                    kontrola.KontrolaAktualizacieZobrazForm()
                    Assert.NotNull(kontrola.WebVerzia.Chyba)
                End Using
                Assert.StartsWith("Vyskytla sa chyba pri načítaní", Assert.Single(hlasky))
                Assert.Empty(Application.OpenForms.OfType(Of Aktualizacia)())
            Finally
                DevExpress.XtraEditors.XtraMessageBox.Answer = Nothing
            End Try
        End Using
    End Sub
End Class
