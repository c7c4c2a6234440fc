''' <summary>The program's first set-up on a fresh folder (issues 19, 26): the own organisation made through the dialog.</summary>
Public Class PrvotneNastavenieTesty

    ''' <summary>
    ''' A fresh folder: the main window offers the first set-up (ZaciatokEcoSun); the user keeps "create a new own
    ''' organisation", presses Vytvoriť, enters the name and id in EditOrganizaciaN and presses Uložiť a zavrieť; the
    ''' settings window (frmParametre) opens on the company page and the user closes it with OK. The own organisation is
    ''' then in the database's global settings.
    ''' </summary>
    <Fact>
    Public Sub PrvotneNastavenie_VlastnaOrganizacia_UlozisaDoDatabazy()
        Using s As New EcoSunStart()
            Dim parametre As Boolean = False
            Dim organizacia = KedSaOtvori(Of EditOrganizaciaN)(
                Sub(f)
                    Zadaj(f, "BTextEditNazov", "Ekofarma Hron s.r.o.")
                    Zadaj(f, "BTextEditID", "EKOHRON")
                    f.BarButtonItemUlozZavri.PerformClick()
                End Sub)
            Dim nastavenia = KedSaOtvori(Of frmParametre)(
                Sub(f)
                    parametre = True
                    Prvok(Of Button)(f, "cmdOK").PerformClick()
                End Sub)
            Dim uvod = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonVytvorit").PerformClick())
            Try
                s.Spusti(Sub(okno)
                         End Sub)
            Finally
                organizacia.Dispose()
                nastavenia.Dispose()
                uvod.Dispose()
            End Try
            Assert.True(parametre, "the settings window was not shown")
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim glob = New DevExpress.Xpo.XPCollection(Of tNastaveniaEcoSunGlobal)(uow).Single()
                Assert.NotNull(glob.VlastnaOrganizacia)
                Assert.Equal("Ekofarma Hron s.r.o.", glob.VlastnaOrganizacia.Nazov)
            End Using
        End Using
    End Sub

    ''' <summary>Types a value into the form's editor and leaves it (the binding writes it to the record).</summary>
    Private Shared Sub Zadaj(f As Form, meno As String, hodnota As Object)
        Dim editor = DirectCast(f.Controls.Find(meno, True).First(), DevExpress.XtraEditors.BaseEdit)
        editor.EditValue = hodnota
        For Each b As Binding In editor.DataBindings
            b.WriteValue()
        Next
    End Sub
End Class
