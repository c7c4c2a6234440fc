''' <summary>The framework's dialogs (issue 4, item 2: Dialog*) through the Info calls the program makes.</summary>
Public Class ShellDialogyTesty

    ''' <summary>
    ''' Info.Otazka (DialogOtazka over the main window) offers the answers given as "a;b;c" and returns the
    ''' one pressed; with a timeout and no answer it returns the first.
    ''' </summary>
    <Fact>
    Public Sub Otazka_VratiStlacenuOdpovedAleboPoCasePrvu()
        Using p As New ShellProstredie()
            Dim stlacena As String = Nothing
            Dim poCase As String = Nothing
            Dim tlacidla As New List(Of String)
            p.Spusti(Sub(okno)
                         Using KedSaUkaze(Of DialogOtazka)(Sub(f)
                                                               tlacidla.AddRange({"BSimpleButtonOdpoved1", "BSimpleButtonOdpoved2", "BSimpleButtonOdpoved3", "BSimpleButtonOdpoved4"}.Select(Function(n) Prvok(Of Control)(f, n).Text))
                                                               Prvok(Of Button)(f, "BSimpleButtonOdpoved2").PerformClick()
                                                           End Sub)
                             stlacena = Info.Otazka("Tlač", "Vytlačiť doklad?", "Áno;Nie;Neskôr")
                         End Using
                         poCase = Info.Otazka("Tlač", "Vytlačiť doklad?", "Áno;Nie", 300)
                     End Sub)
            Assert.Equal({"Áno", "Nie", "Neskôr", ""}, tlacidla)
            Assert.Equal("Nie", stlacena)
            Assert.Equal("Áno", poCase)
        End Using
    End Sub

    ''' <summary>Info.ZadajDatumOdDo returns the dates entered on OK; on Cancel it returns False and keeps the dates given.</summary>
    <Fact>
    Public Sub ZadajDatumOdDo_OKVratiZadaneZrusitPovodne()
        Dim od As Date = #1/1/2026#
        Dim [do] As Date = #1/31/2026#
        Using KedSaUkaze(Of DialogZadajDatumOdDo)(Sub(f)
                                                        DirectCast(Prvok(Of Control)(f, "BDateEditOd"), DevExpress.XtraEditors.BaseEdit).EditValue = #2/1/2026#
                                                        DirectCast(Prvok(Of Control)(f, "BDateEditDo"), DevExpress.XtraEditors.BaseEdit).EditValue = #2/28/2026#
                                                        Prvok(Of Button)(f, "cmdOK").PerformClick()
                                                    End Sub)
            Assert.True(Info.ZadajDatumOdDo("Obdobie", "Zadajte obdobie", od, [do]))
        End Using
        Assert.Equal(#2/1/2026#, od)
        Assert.Equal(#2/28/2026#, [do])

        Using KedSaUkaze(Of DialogZadajDatumOdDo)(Sub(f)
                                                        DirectCast(Prvok(Of Control)(f, "BDateEditOd"), DevExpress.XtraEditors.BaseEdit).EditValue = #3/1/2026#
                                                        Prvok(Of Button)(f, "cmdZrusit").PerformClick()
                                                    End Sub)
            Assert.False(Info.ZadajDatumOdDo("Obdobie", "Zadajte obdobie", od, [do]))
        End Using
        Assert.Equal(#2/1/2026#, od)
    End Sub

    ''' <summary>Info.Ync (DialogYnc, one dialog the program shows again and again over its main window) answers with the button pressed: Nie, then Áno.</summary>
    <Fact>
    Public Sub Ync_OdpovedaStlacenymTlacidlom()
        Using p As New ShellProstredie()
            Dim odpovede As New List(Of DialogResult)
            p.Spusti(Sub(okno)
                         For Each tlacidlo In {"btnNie", "btnAno"}
                             Using KedSaUkaze(Of DialogYnc)(Sub(f) Prvok(Of Button)(f, tlacidlo).PerformClick())
                                 odpovede.Add(Info.Ync.ShowDialog("Uložiť", "Uložiť zmeny?", "Doklad bol zmenený"))
                             End Using
                         Next
                     End Sub)
            Assert.Equal("No,Yes", String.Join(",", odpovede))
            Assert.Equal("Uložiť", Info.Ync.Text)
        End Using
    End Sub
End Class
