''' <summary>Users and groups, rights, stand-in users and external access (issue 4, item 2), opened as the program opens them.</summary>
Public Class UzivateliaOpravneniaTesty

    ''' <summary>System > Users opens GridUzivatel as a tab of the main window.</summary>
    <Fact>
    Public Sub SystemPouzivatelia_OtvoriZoznamPouzivatelov()
        Using p As New ShellProstredie()
            Dim grid As GridUzivatel = Nothing
            p.Spusti(Sub(okno)
                         p.NaplnOpravnenia()
                         p.RegistrujSystemoveOkna()
                         Try
                             p.PolozkaSystemu(okno, "BarSYSTEMSystemUzivatelia").PerformClick()
                             grid = p.OtvoreneOkno(Of GridUzivatel)(okno)
                         Finally
                             p.OdregistrujSystemoveOkna()
                         End Try
                     End Sub)
            Assert.NotNull(grid)
        End Using
    End Sub
End Class
