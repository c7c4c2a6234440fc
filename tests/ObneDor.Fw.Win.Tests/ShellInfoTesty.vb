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

    ''' <summary>
    ''' The handler the program joins to Application.ThreadException writes the error to the error log
    ''' (Error.txt in the working folder). Its ErrorForm is not shown here: Mono's Environment.UserInteractive
    ''' is always False, which the handler reads as a non-interactive session.
    ''' </summary>
    <Fact>
    Public Sub GlobalError_ZapiseChybuDoLogu()
        Using p As New ShellProstredie()
            AppDomain.CurrentDomain.SetData(NameOf(AplikaciaWin), p.AppWin)
            Try
                GlobalError.MyThreadHandler(Nothing, New Threading.ThreadExceptionEventArgs(New InvalidOperationException("skúšobná chyba")))
            Finally
                AppDomain.CurrentDomain.SetData(NameOf(AplikaciaWin), Nothing)
            End Try
            Dim log = Path.Combine(Directory.GetCurrentDirectory(), GlobalDataError.ErrorLogFile)
            Assert.Contains("InvalidOperationException - skúšobná chyba", File.ReadAllText(log))
        End Using
    End Sub

    ''' <summary>
    ''' ErrorForm as GlobalError.ShowErrorForm opens it: the message and the function in the description,
    ''' the error's type in the heading, the report with the stack, sent on its own to the maker's monitor; OK closes it. A message marked to be
    ''' shown as a warning gets the "Pozor" title and no type.
    ''' </summary>
    <Fact>
    Public Sub ErrorForm_UkazeChybuAVarovanie()
        Using p As New ShellProstredie()
            p.PrihlasSNastaveniamiUzivatela()
            Dim chyba As Exception
            Try
                Throw New InvalidOperationException("skúšobná chyba")
            Catch ex As Exception
                chyba = ex
            End Try
            Dim popis As String = Nothing
            Dim typ As String = Nothing
            Dim zasobnik As String = Nothing
            Using f As New ErrorForm(chyba, "Test", p.AppWin),
                  sledovac = KedSaUkaze(Of ErrorForm)(Sub(okno)
                                                popis = Prvok(Of Control)(okno, "BMemoPopis").Text
                                                typ = Prvok(Of Control)(okno, "BLabelTyp").Text
                                                zasobnik = Prvok(Of Control)(okno, "BMemoCallStack").Text
                                                ' Errors are sent to the maker's monitor on their own (the default) a second after the form shows.
                                                Dim koniec = Now.AddSeconds(20)
                                                Do While Not p.Monitor.Hlasenia.Any(Function(h) h.Operacia = "ZapisChybu") AndAlso Now < koniec
                                                    Application.DoEvents()
                                                    Threading.Thread.Sleep(50)
                                                Loop
                                                Prvok(Of Button)(okno, "BSimpleButtonOK").PerformClick()
                                            End Sub)
                f.ShowDialog()
                Assert.Equal("Chyba", f.Text)
            End Using
            Assert.Equal("skúšobná chyba" & vbCrLf & "Test", popis)
            Assert.Equal(GetType(InvalidOperationException).ToString(), typ)
            Assert.Contains("ErrorForm_UkazeChybuAVarovanie", zasobnik)
            Assert.Contains(p.Monitor.Hlasenia, Function(h) h.Operacia = "ZapisChybu" AndAlso h.Parametre.Values.Any(Function(v) v.Contains("skúšobná chyba")))

            Using f As New ErrorForm(New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & "Doklad je uzavretý"), "", p.AppWin)
                Assert.Equal("Pozor", f.Text)
                Assert.Equal("Doklad je uzavretý", Prvok(Of Control)(f, "BMemoPopis").Text.Trim())
                Assert.Equal(" ", Prvok(Of Control)(f, "BLabelTyp").Text)
            End Using
        End Using
    End Sub
End Class
