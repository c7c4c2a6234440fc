''' <summary>
''' The rich text editor RichEditor (issue 5, analytics and documents), as the program opens it for a letter or template:
''' an .rtf file from disk, edited, saved on closing when the user says yes, opened again; its merged view fills the
''' merge fields from the records it was given.
''' </summary>
Public Class RichEditorTesty

    ''' <summary>
    ''' The template is written with RTF escapes only, so saving it with ASCII encoding loses
    ''' nothing; the test reads those escapes back as "Vážený «LoginMeno»", where «LoginMeno» is the
    ''' field the merged view fills.
    ''' </summary>
    Private Const List As String = "{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\pard V\'e1\u382?en\'fd \'abLoginMeno\'bb,\par Text listu.}"

    <Fact>
    Public Sub OtvoriUpraviAZatvorenimUlozRtf()
        Using p As New ShellProstredie()
            Dim subor As String = Path.Combine(p.Adresar, "List.rtf")
            File.WriteAllText(subor, List, Text.Encoding.ASCII)
            p.Spusti(Sub(okno)
                         p.NaplnOpravneniaPrihlaseneho()
                         Dim pred = p.Hlasky.Count
                         ' No records are given here, so the editor shows the template as it
                         ' stands.
                         Dim zdroj As Object = Nothing
                         Using f As New RichEditor(subor, p.AppData, False, zdroj)
                             f.Show()
                             Application.DoEvents()
                             ' The window title is the file name alone, not the full path.
                             Assert.Equal("List.rtf", f.Text)
                             Assert.Contains("Vážený «LoginMeno»", f.BRichEditControl1.Text)
                             ' A zero-length selection at TextLength puts the caret at the end, so
                             ' the SelectedText assignment below appends instead of replacing
                             ' text.
                             f.BRichEditControl1.Select(f.BRichEditControl1.TextLength, 0)
                             f.BRichEditControl1.SelectedText = " Podpis: Ľubomír Šťastný"
                             ' The document is modified, so closing it asks a question counted in
                             ' p.Hlasky; the answer given leads to a save, as the second opening
                             ' shows.
                             f.Close()
                         End Using
                         Using f As New RichEditor(subor, p.AppData, False, zdroj)
                             f.Show()
                             Application.DoEvents()
                             Assert.Contains("Text listu. Podpis: Ľubomír Šťastný", f.BRichEditControl1.Text)
                             ' A freshly loaded file counts as unmodified, so this close asks
                             ' nothing; that is why the count grows by exactly one.
                             Assert.False(f.BRichEditControl1.Modified)
                             f.Close()
                         End Using
                         ' Asked once: when the edited letter closed; the unchanged one closes without asking.
                         Assert.Equal(pred + 1, p.Hlasky.Count)
                     End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ZlucenyPohlad_VyplniPoliaZoZaznamu_SablonaOstava()
        Using p As New ShellProstredie()
            Dim subor As String = Path.Combine(p.Adresar, "List.rtf")
            File.WriteAllText(subor, List, Text.Encoding.ASCII)
            p.Spusti(Sub(okno)
                         p.NaplnOpravneniaPrihlaseneho()
                         p.VytvorTabulky(GetType(tZoznamStlpcov), GetType(tStlpec))
                         ' One record, the logged-in user, whose LoginMeno fills the «LoginMeno»
                         ' field.
                         Dim uzivatelia As New List(Of tUzivatel) From {p.AppData.AktualnyUzivatel}
                         Using f As New RichEditor(subor, p.AppData, False, uzivatelia)
                             ' Set before Show, so the first display is already the merged one.
                             f.ShowMerged = True
                             f.Show()
                             Application.DoEvents()
                             Assert.Contains("Vážený " & p.AppData.AktualnyUzivatel.LoginMeno & ",", f.BRichEditControl1.Text)
                             Dim prepni As New DevExpress.XtraRichEdit.Commands.ToggleViewMergedDataCommand(f.BRichEditControl1)
                             ' ForceExecute runs the command whatever its UI state; toggling
                             ' leaves the merged view and shows the field name again.
                             prepni.ForceExecute(prepni.CreateDefaultCommandUIState())
                             Assert.Contains("Vážený «LoginMeno»,", f.BRichEditControl1.Text)
                             ' Switching views does not mark the document modified, so the
                             ' template on disk stays as it was.
                             Assert.False(f.BRichEditControl1.Modified)
                             f.Close()
                         End Using
                     End Sub)
        End Using
    End Sub
End Class
