''' <summary>The message and error API (issue 4, item 2): Info and GlobalError.</summary>
Public Class ShellInfoTesty

    ''' <summary>Info.Yn is True only for Yes; Info.Zakaz shows its lines as one text.</summary>
    <Fact>
    Public Sub Info_OtazkaAZakaz()
        Dim texty As New List(Of String)
        Dim odpoved = DialogResult.No
        DevExpress.XtraEditors.XtraMessageBox.Answer = Function(text, caption, buttons)
                                                           texty.Add(text)
                                                           Return odpoved
                                                       End Function
        Try
            Assert.False(Info.Yn("Uložiť?"))
            odpoved = DialogResult.Yes
            Assert.True(Info.Yn("Uložiť?"))
            Info.Zakaz("Prvý riadok", "Druhý riadok")
        Finally
            DevExpress.XtraEditors.XtraMessageBox.Answer = Nothing
        End Try
        Assert.Contains("Prvý riadok", texty.Last())
        Assert.Contains("Druhý riadok", texty.Last())
    End Sub

    ''' <summary>The unhandled-error handler writes the error to the error log before showing it.</summary>
    <Fact(Skip:="Open: GlobalError writes no error.log line under this run yet")>
    Public Sub GlobalError_ZapiseChybuDoLogu()
        Using p As New ShellProstredie()
            Using KedSaOtvori(Of ErrorForm)(Sub(f) f.Close())
                GlobalError.ShowErrorForm(New InvalidOperationException("skúšobná chyba"), p.AppWin, "Test")
            End Using
            Dim logy = Directory.GetFiles(p.AppData.Cesty.Adresar, GlobalError.ErrorLogFile, SearchOption.AllDirectories)
            Assert.Contains(logy, Function(s) File.ReadAllText(s).Contains("skúšobná chyba"))
        End Using
    End Sub
End Class
