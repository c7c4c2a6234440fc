Imports Microsoft.Win32

''' <summary>
''' The attachments of a record in its file panel (uPanelGridFile, as the grid's Príloha cell opens it in
''' GridListDokument): saving the selected attachment to a folder, opening it in its program.
''' </summary>
Public Class PrilohyTesty

    ''' <summary>
    ''' Save attachment: the folder dialog offers the folder used last time (kept in the registry), OK writes the
    ''' attachment's bytes there under its file name and the user is told where.
    ''' </summary>
    <Fact>
    Public Sub UlozeniePrilohy_DoAdresaraZDialogu_SuborMaJejBajty()
        Using p As New ShellProstredie()
            Dim obsah As Byte() = {37, 80, 68, 70, 0, 1, 200, 255}
            Dim ciel = Path.Combine(p.Adresar, "ulozene")
            Directory.CreateDirectory(ciel)
            Dim hlasky As New List(Of String)
            Dim kluc = Konstanty.GetRegKeyObneDor(p.AppData)
            Dim povodna = Registry.GetValue(kluc, "CestaPrilohy", Nothing)
            Registry.SetValue(kluc, "CestaPrilohy", ciel)
            DevExpress.XtraEditors.XtraMessageBox.Answer = Function(text, caption, buttons)
                                                               hlasky.Add(text)
                                                               Return DialogResult.OK
                                                           End Function
            Try
                OtvorPrilohy(p, obsah, Sub(panel)
                                           Using KedSaPytaAdresar()
                                               p.TlacidloPanela(panel, "BarButtonItemUlozitPrilohu").PerformClick()
                                           End Using
                                       End Sub)
            Finally
                DevExpress.XtraEditors.XtraMessageBox.Answer = Nothing
                If povodna Is Nothing Then
                    Registry.CurrentUser.OpenSubKey(kluc.Substring("HKEY_CURRENT_USER\".Length), True).DeleteValue("CestaPrilohy", False)
                Else
                    Registry.SetValue(kluc, "CestaPrilohy", povodna)
                End If
            End Try
            Assert.Equal(obsah, File.ReadAllBytes(Path.Combine(ciel, "sken.pdf")))
            Assert.Contains("Uložené v " & ciel, hlasky)
        End Using
    End Sub

    ''' <summary>Open attachment: its stored bytes go to a temporary copy that is started in the file's program.</summary>
    <Fact(Skip:="Open: OtvorPrilohu.jp starts the attachment's temporary copy with Process.Start (UseShellExecute). Mono 6.8 starts only files with the execute bit (Win32Exception ""Access denied"" for the copy, seen here) and its open-handler fallback looks xdg-open up but returns that error without starting it (seen in gdb), so no program, association or setting can open a file here")>
    Public Sub OtvoreniePrilohy_DocasnaKopiaSaSpusti()
        Using p As New ShellProstredie()
            Dim obsah As Byte() = {37, 80, 68, 70, 0, 1, 200, 255}
            Dim kopia As String = Nothing
            OtvorPrilohy(p, obsah, Sub(panel)
                                       p.TlacidloPanela(panel, "BarButtonItemOtvorSubor").PerformClick()
                                       kopia = p.AppData.PrilohaTempSubor(CType(panel.GridView.GetFocusedRow(), tPrilohaNpBase))
                                   End Sub)
            Assert.Equal(obsah, File.ReadAllBytes(kopia))
        End Using
    End Sub

    ''' <summary>
    ''' A record with the file sken.pdf (bytes obsah) dropped on its attachments' panel, the panel's row focused:
    ''' akcia runs on the panel in the shown window, which closes after it.
    ''' </summary>
    Private Shared Sub OtvorPrilohy(p As ShellProstredie, obsah As Byte(), akcia As Action(Of uPanelGridFile))
        Dim subor = Path.Combine(p.Adresar, "sken.pdf")
        File.WriteAllBytes(subor, obsah)
        p.PrihlasAInicializuj()
        Using tvorba As New UnitOfWork(XpoDefault.GetDataLayer(p.AppData.SpolocneAppData.ConnectStringSun, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema))
            tvorba.UpdateSchema(GetType(tTestSpis), GetType(tTestPriloha))
        End Using
        Dim zdroj As New UnitOfWorkSun(p.AppData)
        Dim spis As New tTestSpis(zdroj) With {.Nazov = "Sken"}
        zdroj.CommitChanges()
        Dim chyba As Exception = Nothing
        Using f As New GridListDokument(p.AppWin, Point.Empty) With {.AktualnyRiadok = spis, .MozemComitovat = True}
            Using KedSaOtvori(Of GridListDokument)(
                Sub(o)
                    Try
                        Dim panel = Prvok(Of uPanelGridFile)(o, "PanelGridPrilohy")
                        panel.pp.DragDropPriloha(Nothing, {subor})
                        panel.GridView.FocusedRowHandle = 0
                        akcia(panel)
                    Catch ex As Exception
                        chyba = ex
                    Finally
                        o.Close()
                    End Try
                End Sub)
                f.ShowDialog()
            End Using
        End Using
        If chyba IsNot Nothing Then Throw New Exception("The attachments' panel failed", chyba)
    End Sub

    ''' <summary>The next folder dialog (the framework's FolderBrowserDialog) is answered with OK on the folder it offers.</summary>
    Private Shared Function KedSaPytaAdresar() As Timer
        Dim sledovac As New Timer With {.Interval = 150}
        AddHandler sledovac.Tick,
            Sub()
                Dim d = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Visible AndAlso x.GetType().Name = "DialogForm")
                If d Is Nothing Then Return
                sledovac.Stop()
                DirectCast(d.AcceptButton, Button).PerformClick()
            End Sub
        sledovac.Start()
        Return sledovac
    End Function
End Class
